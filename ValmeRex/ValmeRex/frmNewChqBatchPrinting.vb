' Drives a batch cheque-printing dialog. A caller passes in an account, a cheque book, a bank code
' and a table of cheque rows through get_chqinfo. The Load handler then reads the bank's XML
' template to place and style the layout labels, picks a starting cheque number and shows the
' first pending row. PrintClick checks the number, saves the cheque (with a voucher line when
' voucher setup exists), repaints the layout panel and sends it to PrintDocument1, whose PrintPage
' handler draws each label's text at its template position. Form-level fields such as starPayee,
' date_format, QuickAlign and CurrentID carry state between setup_ChequeAlignment, setup_Cheque,
' AmountToWords and the print handlers, so the template must be applied before any cheque is
' shown. Column 5 of each cheque row is its status: rows at 1 are pending, Skip sets 2 and
' printing sets 3.
Imports System.Xml
Imports BL
Imports Modal
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Management
Imports System.Reflection.Assembly
Imports System.IO
Imports System.Drawing

Namespace ValmeRex
''' <summary>
''' Per-cheque and per-template values live in fields rather than being passed between methods, so
''' setup_ChequeAlignment has to run before setup_Cheque or AmountToWords for the star, capitals and
''' date-format flags to take effect.
''' </summary>
Public Class frmNewChqBatchPrinting

    ''' <summary>
    ''' Represesnts various options for drawing a control
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum EDrawingOptions As Integer
        'Only draws visibile controls
        PRF_CHECKVISIBLE = 1
        ' Draws the nonclient area of the control
        PRF_NONCLIENT = 2
        ' Draws the client area of the control
        PRF_CLIENT = 4
        ' Erases the background
        PRF_ERASEBKGND = 8
        ' Draws all children of the control
        PRF_CHILDREN = 16
        ' Draws the control owned by the window
        PRF_OWNED = 32
    End Enum

#Region "Global Declaration"
    ''' <summary>
    ''' Business-layer objects, each created once with the form and reused for every query the form
    ''' makes.
    ''' </summary>
    Private oBLPrinter As New clsDefaultPrinter
    Private oBLChqAlign As New clsAlignmentDetail
    Private oBLAccount As New BL.clsAccount
    Private oBLIssuedCheque As New clsIssuedChq_Voucher
    Private oBLCompany As New BL.clsCompany
    Private oBLPayee As New BL.clsCustomer_Payee
    Private oBLChqBook As New BL.clsChequeBook


    Private dtPrinter As New DataTable
    Private dtAccount As New DataTable
    Private dtAlignmentDetail As New DataTable
    ''' <summary>
    ''' Public, and updated in place as cheques are printed or skipped. By position its columns are
    ''' ID, date, recipient, type, amount, status and description, plus a ChequeNumber column when a
    ''' start number was given.
    ''' </summary>
    Public dtCheque As New DataTable
    Private dtCompany As New DataTable
    Private dtPayee As New DataTable
    ''' <summary>
    ''' Voucher detail rows for one cheque; create_Temp rebuilds its columns before each voucher
    ''' save.
    ''' </summary>
    Private dt As New DataTable
    Private dr As DataRow

    Private PrinterName As String
    Private BankCode As String
    Private AccountID As Integer
    ''' <summary>
    ''' Each flag is set from the template's star or capitals setting; when true, setup_Cheque and
    ''' AmountToWords wrap the payee, the figure or the worded amount in three asterisks, or
    ''' upper-case the words.
    ''' </summary>
    Private starPayee As Boolean
    Private starAmount As Boolean
    Private starAmtWord As Boolean
    Private AllCap As Boolean
    ''' <summary>
    ''' Currency unit names read from the account row and passed to the amount-to-words converters.
    ''' </summary>
    Private FractionUnit As String
    Private MainUnit As String
    Private showBefore As Boolean
    ''' <summary>
    ''' ID (column 0) of the cheque row on display; btnSkip_Click compares it with row IDs and also
    ''' uses it as a row position.
    ''' </summary>
    Private CurrentID As Integer
    ''' <summary>
    ''' Placement code from the template, either Manual or a two-letter code such as TL or BC, that
    ''' PrintPage uses to place the cheque on the page.
    ''' </summary>
    Private QuickAlign As String
    ''' <summary>
    ''' L prints landscape; any other value prints portrait.
    ''' </summary>
    Private PageOrientation As String
    ''' <summary>
    ''' Display form of the recipient, with a payee ID replaced by the name and the first ampersand
    ''' doubled; SavePayee keeps the raw value for saving.
    ''' </summary>
    Private Payee As String
    Private ChequeDate As Date
    Private Cross As Boolean
    Private ChqBookID As Integer
    Private objValidate As New clsValidateChq_VouNo

    Private Amount As Double
    Private showACPayee As Boolean

    Private dtVoucher As New DataTable
    Private oBLVoucher As New clsVoucherSetup

    Private oVouDetail As New clsVoucherDetial
    ''' <summary>
    ''' Set by each save_cheque call and true only when that cheque was stored with a voucher;
    ''' FormClosed uses it to offer voucher printing.
    ''' </summary>
    Private isVoucherPrint As Boolean = False
    ''' <summary>
    ''' Template date layout: Default or Format1 to Format4; setup_ChequeAlignment turns any other
    ''' value into Default.
    ''' </summary>
    Private date_format As String
    Private print_option As String

    ''' <summary>
    ''' A positive startno from get_chqinfo turns on openbook mode, where cheque numbers come from
    ''' the ChequeNumber column instead of the cheque book's records.
    ''' </summary>
    Public startno As Integer
    Public openbook As Boolean

    ''' <summary>
    ''' Template CPN value, 0 when the template has none; 1 switches the worded amount to the
    ''' bank-specific converter.
    ''' </summary>
    Private cpn As String


    ''' <summary>
    ''' Date parts as text, which setup_Cheque splits into one-character labels.
    ''' </summary>
    Private strDay As String
    Private strMonth As String
    Private strYear As String
    Private tmpYear As String


    Private ChequeType As String
    Private payeename As String
    Private SavePayee As String

    Private strLongMonth As String
    Private fullMonth As String


    ''' <summary>
    ''' Measurement state for splitting the worded amount across two labels in AmountToWords.
    ''' </summary>
    Private g As Graphics
    Private StringSize As New SizeF
    Private LayoutArea As New SizeF
    Private NewStringFormat As New StringFormat

    Private intLinesFilled As Integer
    Private intCharactersFitted As Integer

    ''' <summary>
    ''' Character index at which the worded amount is cut between its first and second line.
    ''' </summary>
    Private lastLength As Integer = 0

    Private index As Integer
    Private objAmtWords As New clsAmountToWords
    Private objnewAmount As New clsAmountInWords

    Private dtAmountFormat As New DataTable
    Private oBLAmountFormat As New BL.clsAmountFormat
    ''' <summary>
    ''' Grouping style from the amount-format table: 0 groups by thousands, 1 groups the last three
    ''' digits and then pairs, 2 adds one comma before the last three digits, 3 adds no commas.
    ''' </summary>
    Private NumberFormat As Integer

    'IF NUMBER FORMAT IS DEFINED AS ALWAYS SHOW CENT AT END OF AMT ETC...
    Private index1 As Integer

    ''' <summary>
    ''' Scratch values shared between the payee ampersand doubling and the NumberFormat 1 comma
    ''' insertion.
    ''' </summary>
    Private tempString As String
    Private tempindex As Integer
    Private tempindex2 As Integer
    Private tempindex3 As Integer
    Private tempindex4 As Integer
    Private dtSelectByBookID As New DataTable
    Private dtChqNo As New DataTable
    Private ChequeNo As Integer
    ''' <summary>
    ''' Folder of per-bank templates, each named Tpl_ plus the bank code plus .xml.
    ''' </summary>
    Private filepath As String = Application.StartupPath & "\Cheque\ChqTemplate\"
    ''' <summary>
    ''' Bitmap copy of the layout panel, filled by CaptureScreen before each print.
    ''' </summary>
    Private memoryImage As Bitmap

    Private img As Image
    Private pwidth, pheight As Integer

    ''' <summary>
    ''' Issued IDs of cheques saved with vouchers. The last slot is always the next free one and
    ''' holds 0, so a zero first slot means nothing was recorded.
    ''' </summary>
    Private arrIssuedNo(0) As Integer
    ''' <summary>
    ''' Extra print offsets from the pLayout template node, added after the QuickAlign placement.
    ''' </summary>
    Private Chq_Left As Integer
    Private Chq_Top As Integer

    '******* For Issue Chq Voucher *********
    Private oIssuedCheque As New clsIssuedChq_Vou
    ''' <summary>
    ''' Used only in save_cheque, to insert a new payee by name.
    ''' </summary>
    Private oPayee As New Modal.clsCustomer_Payee
    Private payeeID As Integer
    Private row() As DataRow
    Private rowID() As DataRow

    ''' <summary>
    ''' Lookup for the CHEQUE withdrawal type that is attached to voucher saves.
    ''' </summary>
    Private dtWithdwlType As New DataTable
    Private oBLWithdwlType As New BL.clsWithdrawalType
    Private rowWithdwl() As DataRow
    Private oWithdwlType As New Modal.clsWithdrawalType
    Private WithdwlTypeID As Integer


    ''' <summary>
    ''' GDI block copy that CaptureScreen uses to copy the panel's on-screen pixels into
    ''' memoryImage.
    ''' </summary>
    <DllImport("gdi32.dll")> _
    Public Shared Function BitBlt(ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, _
                                  ByVal nWidth As Integer, ByVal nHeight As Integer, _
                                  ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, _
                                  ByVal dwRop As Integer) As Long
    End Function

    ''' <summary>
    ''' Win32 message send; lParam is declared as a 32-bit integer, so only values that fit in 32
    ''' bits can be passed.
    ''' </summary>
    <DllImport("user32", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Public Shared Function SendMessage(ByVal hWnd As System.IntPtr, ByVal Msg As Int32, ByVal wParam As System.IntPtr, ByVal lParam As Int32) As Int32
    End Function

#End Region

#Region "Forms Source"
    ''' <summary>
    ''' Must be called before the form loads, because formload reads AccountID, BankCode, ChqBookID
    ''' and dtCheque. A startchqno of 0 or less keeps numbering from the cheque book; a positive one
    ''' numbers the rows in sequence from it.
    ''' </summary>
    Public Sub get_chqinfo(ByVal acctid As Integer, ByVal bookid As Integer, ByVal bcode As String, _
                           ByVal dtChq As DataTable, ByVal startchqno As Integer)
        AccountID = acctid
        BankCode = bcode
        ChqBookID = bookid
        dtCheque = dtChq
        startno = startchqno

        If startno > 0 Then
            openbook = True
            setChequeNumberindtCheque()
        End If

    End Sub

    ''' <summary>
    ''' Numbers every row from startno in table order; for example, startno 1001 over three rows
    ''' gives 1001, 1002 and 1003.
    ''' </summary>
    Public Sub setChequeNumberindtCheque()
        Try
            ' Adding a column that already exists throws; the empty Catch lets a second call
            ' simply renumber the rows.
            dtCheque.Columns.Add("ChequeNumber")
        Catch ex As Exception

        End Try

        Dim tmp As Integer = startno

        For i As Integer = 0 To dtCheque.Rows.Count - 1
            dtCheque.Rows(i)("ChequeNumber") = tmp
            tmp += 1
        Next

    End Sub

    #End Region

#Region "Forms Svent"

    ''' <summary>
    ''' On close, offers to open the payment voucher report for each recorded issued ID; nothing is
    ''' offered when the last saved cheque had no voucher.
    ''' </summary>
    Private Sub frmNewChqBatchPrinting_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            If isVoucherPrint = True Then
                If arrIssuedNo.Length > 0 Then
                    If arrIssuedNo(0) <> 0 Then
                        If MessageBox.Show("You want to print voucher for issued cheques?", appName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            Dim i As Integer
                            For i = 0 To arrIssuedNo.Length
                                ' Zero slots hold no issued ID and are passed over.
                                If arrIssuedNo(i) <> 0 Then
                                    ' Each pass sets RptIssuedID and then calls Show on the same
                                    ' PrintPaymentVoucher reference.
                                    PrintPaymentVoucher.RptIssuedID = arrIssuedNo(i).ToString
                                    PrintPaymentVoucher.Show()
                                End If
                            Next
                        End If
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Load sequence, where order matters: language and flag resets come first, then account units,
    ''' the cheque number, the company row and the template (which sets the flags and date format),
    ''' and only then the first pending row, so setup_Cheque sees the template's settings. Any
    ''' exception silently stops the remaining steps.
    ''' </summary>
    Sub formload()
        Try
            Dim i As Integer

            ' Outside the Ultimate edition the user is always treated as Checker; in Ultimate an
            ' empty original user type also falls back to Checker.
            If (SoftwareType = "Ultimate") Then
                user_type = original_user_type
                If (user_type = "") Then
                    user_type = "Checker"
                End If
            Else
                user_type = "Checker"
            End If

            ' Maker users can view the cheques but cannot print them.
            If (user_type = "Maker") Then
                btnPrint.Enabled = False
            Else
                btnPrint.Enabled = True
            End If
            
            If (SoftwareType = "Ultimate") Then
                lblDigitalSignature.Visible = True
            Else
                lblDigitalSignature.Visible = True
            End If
            
            ' The extra month and year digit labels start hidden; setup_ChequeAlignment shows them
            ' for the date formats that use them.
            lblM3.Visible = False
            lblY3.Visible = False
            lblY4.Visible = False

            ' Both boxes start off; the template's lblCompany and lblAuthorizedPerson nodes can
            ' turn them on.
            chkAuthPerson.ToggleState = Telerik.WinControls.Enumerations.ToggleState.Off
            chkCompany.ToggleState = Telerik.WinControls.Enumerations.ToggleState.Off

            ChangeLanguage(App_Language)

            ' Cleared before the template is read, so only the flags this template sets apply.
            starAmount = False
            starAmtWord = False
            starPayee = False
            AllCap = False
            Chq_Left = 0
            Chq_Top = 0

            ' Loaded before any row is shown, because setup_Cheque resolves numeric recipients to
            ' names through it.
            dtPayee.Clear()
            dtPayee = oBLPayee.Payee_SelectAll
            get_accountinfo()
            ' With a start number the box shows that number directly; otherwise get_ChequeNo works
            ' out the next number from the book.
            If openbook = True Then
                UCChequeNo.TextBox.Text = startno
            Else
                get_ChequeNo()
            End If

            setup_compAuthPerson()
            setup_ChequeAlignment()

            ' Shows the first row whose status is 1. If there is none, CurrentID stays 0 and the
            ' labels keep their designer text.
            CurrentID = 0
            For i = 0 To dtCheque.Rows.Count - 1
                If dtCheque.Rows(i)(5) = 1 Then
                    CurrentID = dtCheque.Rows(i)(0)
                    setup_Cheque(CurrentID, dtCheque.Rows(i)(1), dtCheque.Rows(i)(2), dtCheque.Rows(i)(3), _
                                 dtCheque.Rows(i)(4), dtCheque.Rows(i)(6).ToString)
                    Exit For

                End If
            Next


            lblACPay.Text = "NOT NEGOTIABLE" & vbCrLf & "A/C PAYEE ONLY"

            'For recording which voucher record has been print
            ReDim arrIssuedNo(0)

            ' Icon loading comes last, so a missing icon file, which the Catch below handles,
            ' cannot stop the earlier setup.
            Me.Icon = New Icon(Application.StartupPath & "\" & iconPath)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Applies the resources for the given culture name to the form, its top-level controls, and
    ''' the direct children of any Panel or RadPanel. Children nested more deeply are not visited.
    ''' An unknown culture name throws to formload's handler.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As String)
        Language = lang
        Dim cultures As New Globalization.CultureInfo(lang)
        Dim resources As New ComponentModel.ComponentResourceManager(Me.GetType)
        resources.ApplyResources(Me, "$this", cultures)
        For Each cntrl As Control In Me.Controls
            If TypeOf cntrl Is Panel Or TypeOf cntrl Is Telerik.WinControls.UI.RadPanel Then
                For Each ctrl As Control In cntrl.Controls
                    resources.ApplyResources(ctrl, ctrl.Name, cultures)
                Next
            End If
            resources.ApplyResources(cntrl, cntrl.Name, cultures)
        Next
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads one cheque row into the layout labels and into the fields that saving and printing
    ''' read: payee, crossing, amount, date digits and worded amount.
    ''' </summary>
    Private Sub setup_Cheque(ByVal chqid As Integer, ByVal Chq_date As Date, ByVal receipient As String, ByVal Chq_Type As String, _
                             ByVal chqAmount As Double, ByVal description As String)
        Dim dt As New DataTable

        CurrentID = chqid

        Payee = receipient
        ChequeDate = Chq_date
        ' SavePayee keeps the raw recipient, either an ID or a typed name, for save_cheque, while
        ' Payee becomes display text.
        SavePayee = receipient
        ' A numeric recipient is a payee ID looked up in dtPayee; an ID with no matching row
        ' throws on row(0).
        If Microsoft.VisualBasic.IsNumeric(Payee) = True Then
            Dim row() As DataRow = dtPayee.Select("ID=" & receipient & "")
            payeename = row(0)("Name")
            ' Only the first ampersand is doubled, because a single & in label text marks a
            ' mnemonic; for example, A&B becomes A&&B. PrintPage removes one & again before
            ' drawing.
            If payeename.Contains("&") Then
                tempindex = payeename.IndexOf("&")
                payeename = payeename.Insert(tempindex, "&")
            End If
            Payee = payeename
        Else
            If Payee.Contains("&") Then
                tempindex = Payee.IndexOf("&")
                Payee = Payee.Insert(tempindex, "&")
            End If
            lblRecipient.Text = Payee
        End If

        ' starPayee comes from the template, so this branch depends on setup_ChequeAlignment
        ' having already run.
        If starPayee = True Then
            lblRecipient.Text = "***" + Payee + "***"
        Else
            lblRecipient.Text = Payee
        End If

        ' Type 2 is a crossed cheque and any other number is bearer, where the user may add the
        ' line with chkLine. A non-numeric type throws out of this method.
        If CInt(Chq_Type) = 2 Then
            ChequeType = "CROSS"
            chkLine.Visible = False
        Else
            ChequeType = "BEARER"
            chkLine.Visible = True
        End If
        ' Crossed cheques always show the crossing line; whether the A/C payee text shows follows
        ' the template's showACPayee.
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
        ' Amount is kept as a Double for save_cheque; AmountToWords replaces the label text below.
        Amount = chqAmount
        lblAmount.Text = chqAmount

        strDay = Chq_date.Date.Day
        strMonth = Chq_date.Date.Month
        tmpYear = Chq_date.Date.Year
        strYear = tmpYear.Substring(2)
        strLongMonth = Chq_date.ToString("MMM")
        fullMonth = ChequeDate.ToString("MMMM")

        ' Each day digit goes in its own label. A one-digit day gets a leading 0, so 5 shows as 0
        ' and 5, and 17 shows as 1 and 7.
        If strDay.Length = 1 Then
            lblD1.Text = 0
            lblD2.Text = strDay
        Else
            lblD1.Text = strDay.Substring(0, strDay.Length - 1)
            lblD2.Text = strDay.Substring(1)
        End If
        ' Formats 2 and 3 spell the month with the culture's abbreviated name: the first letter in
        ' lblM1, the second in lblM2 and the rest in lblM3.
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

        ' Formats 1, 3 and 4 put all four year digits in separate labels, and Format4 also fills
        ' the full month name and a comma label; other formats use only the two-digit year.
        If date_format = "Format1" Or date_format = "Format3" Then
            lblY1.Text = tmpYear.Substring(0, 1)
            lblY2.Text = tmpYear.Substring(1, 1)
            lblY3.Text = tmpYear.Substring(2, 1)
            lblY4.Text = tmpYear.Substring(3)
        ElseIf date_format = "Format4" Then
            fm.Visible = True : CS.Visible = True
            lblY1.Text = tmpYear.Substring(0, 1)
            lblY2.Text = tmpYear.Substring(1, 1)
            lblY3.Text = tmpYear.Substring(2, 1)
            lblY4.Text = tmpYear.Substring(3)
            fm.Text = fullMonth
            CS.Text = ","
        Else
            ' Two-digit year, one digit per label; for example, 07 becomes 0 and 7.
            lblY1.Text = strYear.Substring(0, strYear.Length - 1)
            lblY2.Text = strYear.Substring(1)
        End If

        ' Must come after the lblAmount assignment above, because it overwrites lblAmount with the
        ' formatted figure.
        AmountToWords(chqAmount)
        txtDescription.Text = description
    End Sub

    ''' <summary>
    ''' Variant of setup_Cheque that fills the labels without touching CurrentID, SavePayee, Amount,
    ''' chkLine or the month-name and four-digit year labels, and always uses two-digit day, month
    ''' and year.
    ''' </summary>
    Private Sub setup_ChequeForSave(ByVal Chq_date As Date, ByVal receipient As String, ByVal Chq_Type As String, _
                             ByVal chqAmount As Double, ByVal description As String)
        Dim dt As New DataTable

        Payee = receipient
        ChequeDate = Chq_date

        If Microsoft.VisualBasic.IsNumeric(Payee) = True Then
            Dim row() As DataRow = dtPayee.Select("ID=" & receipient & "")
            Dim tmp As String = row(0)("Name")
            If tmp.Contains("&") Then
                tempindex = tmp.IndexOf("&")
                tmp = tmp.Insert(tempindex, "&")
            End If

            ' Only the numeric-ID case sets lblRecipient here; a typed name leaves the label
            ' unchanged.
            lblRecipient.Text = tmp
        Else
            If Payee.Contains("&") Then
                tempindex = Payee.IndexOf("&")
                Payee = Payee.Insert(tempindex, "&")
            End If

        End If


        If CInt(Chq_Type) = 2 Then
            ChequeType = "CROSS"
        Else
            ChequeType = "BEARER"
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

        lblAmount.Text = chqAmount
        strDay = Chq_date.Date.Day
        strMonth = Chq_date.Date.Month
        tmpYear = Chq_date.Date.Year
        strYear = tmpYear.Substring(2)


        If strDay.Length = 1 Then
            lblD1.Text = 0
            lblD2.Text = strDay
        Else
            lblD1.Text = strDay.Substring(0, strDay.Length - 1)
            lblD2.Text = strDay.Substring(1)
        End If
        If strMonth.Length = 1 Then
            lblM1.Text = 0
            lblM2.Text = strMonth
        Else
            lblM1.Text = strMonth.Substring(0, strMonth.Length - 1)
            lblM2.Text = strMonth.Substring(1)
        End If

        lblY1.Text = strYear.Substring(0, strYear.Length - 1)
        lblY2.Text = strYear.Substring(1)


        AmountToWords(chqAmount)
        txtDescription.Text = description
    End Sub

    ''' <summary>
    ''' Fills lblAmount with the formatted figure and splits the worded amount across lblAmountWord1
    ''' and lblAmountWord2, based on the company's AmountFormatID. Format 1 uses DollarsToString
    ''' with thousands grouping; other formats use Get_Amount plus a grouping style from the
    ''' amount-format table. Needs dtCompany, so setup_compAuthPerson must run first.
    ''' </summary>
    Private Sub AmountToWords(ByVal wamount As Double)

        Try
            Dim tempamt As String = ""

            Dim row() As DataRow

            If CInt(dtCompany.Rows(0)("AmountFormatID").ToString) = 1 Then
                tempamt = objAmtWords.DollarsToString(wamount, MainUnit, FractionUnit, True, showBefore)
                ' For example, 1234567.5 shows as 1,234,567.50, and values below 1 keep the 0
                ' before the point, so 0.5 shows as 0.50.
                lblAmount.Text = wamount.ToString("###,###,###,###,###,###,##0.00")
            Else

                Try
                    'delete dt all row then get amt to words string for cali software and delete dtamountformat all row and get all row form that repair 
                    dtAmountFormat.Clear()
                    tempamt = objnewAmount.Get_Amount(wamount, MainUnit, FractionUnit, showBefore)

                    dtAmountFormat = oBLAmountFormat.SelectAllFormat()
                    ' The company's format row supplies NumberFormat. A missing row throws and is
                    ' caught below, leaving lblAmount as setup_Cheque set it.
                    row = dtAmountFormat.Select("FormatID=" & CInt(dtCompany.Rows(0)("AmountFormatID").ToString) & "")
                    NumberFormat = row(0)("NumberFormat").ToString

                    If NumberFormat = 0 Then
                        lblAmount.Text = wamount.ToString("###,###,###,###,###,###,##0.00")
                    ElseIf NumberFormat = 1 Then
                        ' Example with 1234567: tempString is 1234567.00 and index1 is 7. At j = 4
                        ' a comma goes in at 4 (1234,567.00) and tempindex becomes 4. In the same
                        ' pass the next check inserts one at 2 (12,34,567.00) and sets tempindex2
                        ' to 2, which adds nothing more.
                        tempString = wamount.ToString("##0.00")
                        index1 = tempString.IndexOf(".")
                        ' The payee's & doubling also sets tempindex, so it starts clean here.
                        tempindex = 0
                        ' Amounts with three or fewer integer digits need no comma.
                        If index1 > 3 Then
                            For j As Integer = 0 To index1
                                If j = 4 Then
                                    tempString = tempString.Insert((index1 - 3), ",")

                                    tempindex = (index1 - 3)
                                End If

                                ' Each tempindex field adds a comma only when above 2. They are
                                ' left at 2 or less, or reset to 0, so a later call starts clean.
                                If tempindex > 2 Then
                                    tempString = tempString.Insert((tempindex - 2), ",")

                                    tempindex2 = (index1 - 5)
                                    tempindex = 0
                                End If

                                If tempindex2 > 2 Then
                                    tempString = tempString.Insert((tempindex2 - 2), ",")

                                    tempindex3 = (index1 - 7)
                                    tempindex2 = 0

                                End If

                                If tempindex3 > 2 Then
                                    tempString = tempString.Insert((tempindex3 - 2), ",")

                                    tempindex4 = (index1 - 9)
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
                        ' For example, 1234567 gives 1234,567.00; this style adds at most one
                        ' comma.
                        index1 = 0
                        tempString = wamount.ToString("##0.00")
                        index1 = tempString.IndexOf(".")
                        If index1 > 3 Then
                            tempString = tempString.Insert((index1 - 3), ",")
                        End If
                        lblAmount.Text = tempString
                    ElseIf NumberFormat = 3 Then
                        lblAmount.Text = wamount.ToString("##0.00")

                    End If


                Catch ex As Exception
                End Try

            End If


            ' Stars and capitals are added after the figure is formatted, and they become part of
            ' the text that is measured and split below.
            If starAmtWord = True Then
                tempamt = "***" + tempamt + "***"
            End If


            If AllCap = True Then
                tempamt = tempamt.ToUpper
            End If

            If starAmount = True Then
                lblAmount.Text = "***" + lblAmount.Text + "***"
            Else
                lblAmount.Text = lblAmount.Text
            End If

            ' When the template's CPN value is 1, the worded text is rebuilt by a bank-specific
            ' converter, which replaces any stars or capitals added above.
            If cpn = "1" Then
                tempamt = objnewAmount.Get_AmountForconnedian(wamount.ToString, MainUnit, FractionUnit, showBefore, BankCode, dtCompany.Rows(0)("AmountFormatID").ToString)
            End If


            ' Measures with the form's screen graphics, so the split matches the on-screen label
            ' width, not the printer's.
            g = Graphics.FromHwnd(Me.Handle)
            StringSize = g.MeasureString(tempamt, lblAmountWord1.Font)
            ' amount 2nd fit
            LayoutArea.Width = StringSize.Width
            ' The layout box is one line high and as wide as the whole string, with NoWrap set, so
            ' the second measurement reports how many characters fit on one line.
            LayoutArea.Height = lblAmountWord1.Font.GetHeight(g)
            NewStringFormat.FormatFlags = StringFormatFlags.NoWrap

            StringSize = g.MeasureString( _
               tempamt, lblAmountWord1.Font, LayoutArea, NewStringFormat, _
                  intCharactersFitted, intLinesFilled)

            ' Average width of one character in pixels, rounded to an integer.
            Dim avgCharWidth As Integer = StringSize.Width / intCharactersFitted

            Try
                ' Estimates how many characters fit in the label, minus one average character's
                ' width and then two more characters. For example, a 600-pixel string of 60
                ' characters in a 400-pixel label gives an average of 10, then (400 - 10) * 60 /
                ' 600 = 39, then 37.
                lastLength = ((lblAmountWord1.Width - avgCharWidth) * intCharactersFitted / StringSize.Width)
                lastLength = lastLength - 2
            Catch ex As Exception

            End Try

            ' Only text wider than the label is split; shorter text all goes on the first line.
            If StringSize.Width > lblAmountWord1.Width Then
                Dim add As String = tempamt(lastLength)
                ' When the cut falls inside a word, the first line is shortened back to its last
                ' space so no word is broken; the second line then starts with that space.
                If tempamt(lastLength) <> " " Then
                    lblAmountWord1.Text = tempamt.Substring(0, lastLength)
                    lblAmountWord2.Text = tempamt.Substring(lastLength)
                    index = lblAmountWord1.Text.LastIndexOf(" ")
                    lblAmountWord1.Text = tempamt.Substring(0, index)
                    lblAmountWord2.Text = tempamt.Substring(index)
                Else
                    ' A cut that lands on a space leaves that space at the start of the second
                    ' line.
                    lblAmountWord1.Text = tempamt.Substring(0, lastLength)
                    lblAmountWord2.Text = tempamt.Substring(lastLength)
                End If
            Else
                lastLength = tempamt.Length
                lblAmountWord1.Text = tempamt
                lblAmountWord2.Text = ""
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads the currency unit names and the show-before flag for AccountID; an account with no row
    ''' throws to the caller. It also sets lblCompany to the shared Company value, and because
    ''' save_cheque calls it after each save, later cheques show that value instead of the company
    ''' table's name.
    ''' </summary>
    Private Sub get_accountinfo()
        dtAccount.Clear()
        dtAccount = oBLAccount.SelectByAcctID(AccountID)
        MainUnit = dtAccount.Rows(0)("MainUnit")
        FractionUnit = dtAccount.Rows(0)("FractionUnit")
        showBefore = dtAccount.Rows(0)("ShowBefore")
        lblCompany.Text = Company
    End Sub

    ''' <summary>
    ''' Proposes the next cheque number for the book. A book with StartNo 0 leaves the box empty and
    ''' editable. Otherwise the number is one past the highest already issued from the book, or
    ''' StartNo when none has been issued, and the box is locked.
    ''' </summary>
    Private Sub get_ChequeNo()
        dtSelectByBookID.Clear()
        dtChqNo.Clear()

        dtSelectByBookID = oBLChqBook.SelectByChqBookID(ChqBookID)

        Dim st As Integer = CInt(dtSelectByBookID.Rows(0)("StartNo").ToString)
        Dim ed As Integer = CInt(dtSelectByBookID.Rows(0)("EndNo").ToString)

        If st = 0 Then
            UCChequeNo.TextBox.Enabled = True
            UCChequeNo.TextBox.Text = ""
        Else
            dtChqNo = oBLChqBook.Get_ChqNo(AccountID, ChqBookID)

            ' The Max filter returns the row or rows holding the largest ChequeNumber, and returns
            ' nothing when no cheque has been issued.
            Dim row() As DataRow = dtChqNo.Select("ChequeNumber=Max(ChequeNumber)")
            If row.Length = 0 Then
                ChequeNo = st
                UCChequeNo.TextBox.Text = ChequeNo
            Else
                ChequeNo = CInt(row(0)("ChequeNumber").ToString)
                ChequeNo = ChequeNo + 1

                ' Example: for a book numbered 100 to 150 with 150 already issued, 151 is greater
                ' than 150, so the book is marked complete and the user may add a new one, whose
                ' StartNo is then shown. If the user declines, the box is not set here.
                If ChequeNo > ed Then
                    oBLAccount.UpdateCompleteChqBook(ChqBookID)
                    If MessageBox.Show("This is last Cheque because your Cheque Book is completed." & vbNewLine & "Click 'YES', if you want to add new cheque book or Clike 'NO' if you want to add later.", appName, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        Dim AddNewwChqbook As New frmAddNewChqBook
                        AddNewwChqbook.getAccountID(AccountID)
                        AddNewwChqbook.ShowDialog()
                        If AddNewwChqbook.FlagOK = True Then
                            ' Switches ChqBookID to the account's newest book, so later saves and
                            ' duplicate checks use it.
                            ChqBookID = oBLChqBook.SelectMaxChqBookNumber(AccountID)
                            dtSelectByBookID.Clear()
                            dtSelectByBookID = oBLChqBook.SelectByChqBookID(ChqBookID)

                            st = CInt(dtSelectByBookID.Rows(0)("StartNo").ToString)
                            ed = CInt(dtSelectByBookID.Rows(0)("EndNo").ToString)
                            UCChequeNo.TextBox.Text = st
                        End If
                    End If
                Else
                    ' A computed number below StartNo is replaced by StartNo, so the proposal
                    ' never falls below the book's range.
                    If ChequeNo < st Then
                        UCChequeNo.TextBox.Text = st
                    Else
                        UCChequeNo.TextBox.Text = ChequeNo
                    End If
                End If

            End If
            UCChequeNo.TextBox.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Applies the bank's XML template. Each Control element names a layout control in child 0 and,
    ''' by child position, gives left, top, width, height (1 to 4), font name and size (5 and 6),
    ''' bold (7), star (8), capitals (9), shown (10), orientation (11), alignment or date format
    ''' (13), extra text (14), print offsets (15 and 16) and a Base64 signature (17). Any failure
    ''' silently skips the remaining nodes.
    ''' </summary>
    Private Sub setup_ChequeAlignment()

        Try
            ' The separators start hidden and are shown only when the template gives them text.
            lblSeparator1.Visible = False : lblSeparator2.Visible = False

            Dim xmlDoc As New XmlDataDocument
            Dim ctrlNodes As XmlNodeList
            Dim i As Integer
            Dim strControl As String = ""

            ' The template path is filepath plus Tpl_ plus the trimmed bank code plus .xml; a
            ' missing file throws and skips all template setup.
            Dim tplStream As New FileStream(filepath & "Tpl_" & BankCode.Trim & ".xml", FileMode.Open, FileAccess.Read)
            xmlDoc.Load(tplStream)

            ctrlNodes = xmlDoc.GetElementsByTagName("Control")


            ' CPN is optional; the flag is the text of its first child.
            If xmlDoc.GetElementsByTagName("CPN").Count > 0 Then
                cpn = xmlDoc.GetElementsByTagName("CPN")(0).ChildNodes.Item(0).InnerText
            Else
                cpn = "0"
            End If
            For i = 0 To ctrlNodes.Count - 1

                ' Read for every node, so the last Control element in the file decides the
                ' placement code that PrintPage uses.
                QuickAlign = ctrlNodes(i).ChildNodes.Item(13).InnerText

                ' Matches the node to a pLayout child by name; a node that names no child, such as
                ' pLayout itself, runs through the whole loop without a match.
                For Each ctrl As Control In pLayout.Controls
                    strControl = ctrlNodes(i).ChildNodes.Item(0).InnerText.Trim
                    If ctrl.Name = strControl Then
                        ' The XML text is converted implicitly to the Integer properties, so
                        ' non-numeric text throws.
                        ctrl.Left = ctrlNodes(i).ChildNodes.Item(1).InnerText
                        ctrl.Top = ctrlNodes(i).ChildNodes.Item(2).InnerText
                        ctrl.Width = ctrlNodes(i).ChildNodes.Item(3).InnerText
                        ctrl.Height = ctrlNodes(i).ChildNodes.Item(4).InnerText
                        ' lblACPay keeps its designer font; its child 14 instead decides whether
                        ' the A/C payee text is printed.
                        If ctrl.Name <> "lblACPay" Then
                            ' The text is converted to Boolean, so it must read True or False.
                            If ctrlNodes(i).ChildNodes.Item(7).InnerText Then
                                ctrl.Font = New Font(ctrlNodes(i).ChildNodes.Item(5).InnerText, CSng(ctrlNodes(i).ChildNodes.Item(6).InnerText), FontStyle.Bold)
                            Else
                                ctrl.Font = New Font(ctrlNodes(i).ChildNodes.Item(5).InnerText, CSng(ctrlNodes(i).ChildNodes.Item(6).InnerText), FontStyle.Regular)
                            End If
                        Else
                            Try
                                If ctrlNodes(i).ChildNodes.Item(14).InnerText = "NotShow" Then
                                    showACPayee = False
                                Else
                                    showACPayee = True
                                End If
                            Catch ex As Exception

                            End Try
                            
                        End If
                      
                        Try
                            ' Only the lblD1 node carries the date format, in child 13, and each
                            ' format shows just the labels that setup_Cheque fills for it.
                            If ctrl.Name = "lblD1" Then

                                date_format = ctrlNodes(i).ChildNodes.Item(13).InnerText

                                If date_format = "Default" Then
                                    fm.Visible = False : lblM3.Visible = False
                                    lblY3.Visible = False : lblY4.Visible = False
                                    CS.Visible = False
                                ElseIf date_format = "Format1" Then
                                    fm.Visible = False : lblM3.Visible = False
                                    lblY3.Visible = True : lblY4.Visible = True
                                    CS.Visible = False
                                ElseIf date_format = "Format2" Then
                                    fm.Visible = False : lblM3.Visible = True
                                    lblY3.Visible = False : lblY4.Visible = False
                                    CS.Visible = False
                                ElseIf date_format = "Format3" Then
                                    fm.Visible = False : lblM3.Visible = True
                                    lblY3.Visible = True : lblY4.Visible = True
                                    CS.Visible = False
                                ElseIf date_format = "Format4" Then
                                    ' Format4 shows the full month name in fm instead of the month
                                    ' digit labels.
                                    fm.Visible = True : lblM1.Visible = False
                                    lblM2.Visible = False : lblM3.Visible = False
                                    lblY3.Visible = True : lblY4.Visible = True
                                    CS.Visible = True
                                Else
                                    fm.Visible = False : lblM3.Visible = False
                                    lblY3.Visible = False : lblY4.Visible = False
                                    CS.Visible = False
                                    date_format = "Default"
                                End If
                             End If

                        Catch ex As Exception

                        End Try

                        ' Child 10 sets both the checkbox and the label, and PrintPage tests the
                        ' checkbox.
                        If ctrl.Name = "lblAuthorizedPerson" Then
                            If ctrlNodes(i).ChildNodes.Item(10).InnerText Then
                                chkAuthPerson.Checked = True
                                lblAuthorizedPerson.Visible = True
                            Else
                                chkAuthPerson.Checked = False
                                lblAuthorizedPerson.Visible = False
                            End If
                        End If

                        If ctrl.Name = "lblCompany" Then
                            If ctrlNodes(i).ChildNodes.Item(10).InnerText Then
                                chkCompany.Checked = True
                                lblCompany.Visible = True
                            Else
                                chkCompany.Checked = False
                                lblCompany.Visible = False
                            End If
                        End If


                        'ADD SEPARATOR
                        If ctrl.Name = "lblSeparator1" Then
                            ' The same separator text goes into both date separators.
                            If ctrlNodes(i).ChildNodes.Item(14).InnerText <> "" Then
                                lblSeparator1.Text = ctrlNodes(i).ChildNodes.Item(14).InnerText
                                lblSeparator2.Text = ctrlNodes(i).ChildNodes.Item(14).InnerText
                                lblSeparator1.Visible = True
                                lblSeparator2.Visible = True

                            Else
                                lblSeparator1.Visible = False
                                lblSeparator2.Visible = False

                            End If

                        End If

                        ' Stars the designer text now and sets a flag so setup_Cheque and
                        ' AmountToWords star the real values; only formload clears these flags.
                        If ctrlNodes(i).ChildNodes.Item(8).InnerText Then
                            ctrl.Text = "***" & ctrl.Text & "***"

                            If ctrl.Name = "lblRecipient" Then
                                starPayee = True
                            ElseIf ctrl.Name = "lblAmount" Then
                                starAmount = True
                            ElseIf ctrl.Name = "lblAmountWord1" Then
                                starAmtWord = True
                            End If

                        End If

                        ' Capitals apply only to the worded amount.
                        If ctrl.Name = "lblAmountWord1" Then
                            If ctrlNodes(i).ChildNodes.Item(9).InnerText Then
                                AllCap = True 
                            End If
                        End If

                        'Setup Digital Signature Image
                        If (SoftwareType = "Ultimate") Then
                            ' In the Ultimate edition the signature image comes from child 17 as
                            ' Base64 text, and empty text hides the label.
                            If (ctrl.Name = "lblDigitalSignature") Then
                                Dim ImageString As String = ctrlNodes(i).ChildNodes.Item(17).InnerText

                                If (ImageString <> String.Empty) Then
                                    Dim raw() As Byte
                                    raw = Convert.FromBase64String(ImageString)
                                    Dim srcImage As Image
                                    srcImage = Image.FromStream(New System.IO.MemoryStream(raw))
                                    lblDigitalSignature.BackgroundImage = srcImage
                                    lblDigitalSignature.BackgroundImageLayout = ImageLayout.Stretch
                                    lblDigitalSignature.Text = ""
                                    lblDigitalSignature.Visible = True

                                Else
                                    lblDigitalSignature.Visible = False
                                End If
                            End If
                        Else
                            ' Outside Ultimate, every matched node hides the signature label.
                            lblDigitalSignature.Visible = False
                        End If

                        ' Stops at the first control with that name, so strControl keeps this
                        ' node's name for the pLayout check below.
                        Exit For
                    End If
                Next

                ' No child of pLayout is named pLayout, so after the inner loop strControl is
                ' this node's name. The pLayout node sets the panel size, logo, print offsets and
                ' orientation.
                If strControl = "pLayout" Then

                    ' The panel itself is moved and resized; its children were placed relative to
                    ' it above.
                    pLayout.Left = ctrlNodes(i).ChildNodes.Item(1).InnerText
                    pLayout.Top = ctrlNodes(i).ChildNodes.Item(2).InnerText
                    pLayout.Width = ctrlNodes(i).ChildNodes.Item(3).InnerText
                    pLayout.Height = ctrlNodes(i).ChildNodes.Item(4).InnerText

                    ' Child 14 of the pLayout node names a file under Cheque\ChequeLogo that holds
                    ' Base64 text; any failure reading or decoding it just clears the background.
                    If ctrlNodes(i).ChildNodes.Item(14).InnerText <> "" Then
                        Try
                            Dim logoName As String = ctrlNodes(i).ChildNodes.Item(14).InnerText
                            Dim filepath1 As String = Application.StartupPath & "\Cheque\ChequeLogo\" & logoName
                            Dim _strm As IO.StreamReader = New IO.StreamReader(filepath1)
                            Dim sMessage As String = _strm.ReadToEnd


                            Dim sMessage2 As String = ""
                            Dim rawd() As Byte
                            rawd = Convert.FromBase64String(sMessage)
                            img = Image.FromStream(New System.IO.MemoryStream(rawd))

                            Dim bmpFile As New Bitmap(img)
                            Dim rect As New Rectangle(0, 0, 500, 60)
                            pLayout.BackgroundImage = img
                            pLayout.BackgroundImageLayout = ImageLayout.None
                            _strm.Close()

                        Catch ex As Exception
                            pLayout.BackgroundImage = Nothing
                        End Try

                    Else
                        pLayout.BackgroundImage = Nothing

                    End If

                    ' Children 15 and 16 are offsets that PrintPage adds after alignment; child 11
                    ' is the orientation code.
                    Chq_Left = ctrlNodes(i).ChildNodes.Item(15).InnerText
                    Chq_Top = ctrlNodes(i).ChildNodes.Item(16).InnerText
                    PageOrientation = ctrlNodes(i).ChildNodes.Item(11).InnerText

                End If

            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Copies what is currently on screen for pLayout into memoryImage through GDI, so the panel
    ''' must be painted first; PrintClick refreshes it just before calling this.
    ''' </summary>
    Private Sub CaptureScreen()

        Dim myGraphics As Graphics = pLayout.CreateGraphics()
        Dim s As Size = pLayout.Size
        memoryImage = New Bitmap(s.Width, s.Height, myGraphics)
        Dim memoryGraphics As Graphics = Graphics.FromImage(memoryImage)

        Dim dc1 As IntPtr = myGraphics.GetHdc
        Dim dc2 As IntPtr = memoryGraphics.GetHdc

        ' The raster operation is SourceCopy, a straight pixel copy of the client area.
        BitBlt(dc2, 0, 0, pLayout.ClientRectangle.Width, pLayout.ClientRectangle.Height, dc1, 0, 0, CopyPixelOperation.SourceCopy)
        myGraphics.ReleaseHdc(dc1)
        memoryGraphics.ReleaseHdc(dc2)
    End Sub

    ''' <summary>
    ''' Takes the cheque printer name from the first settings row; the name Prompt for Printer makes
    ''' PrintClick show the print dialog.
    ''' </summary>
    Private Sub set_Printer()
        dtPrinter.Clear()
        dtPrinter = oBLPrinter.SelectAll
        PrinterName = dtPrinter.Rows(0)("ChqPrinter")
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        PrintClick()

    End Sub

    ''' <summary>
    ''' Saves and prints one cheque per pass over the rows. The first pass uses the cheque that
    ''' formload or Skip loaded; after each print, row i is loaded for the next pass and row i - 1
    ''' is marked 3, so later rows follow table order whatever their status. While the form is on
    ''' screen, only the shown cheque is printed.
    ''' </summary>
    Public Sub PrintClick()
        ' Starts at 0 and trails the loop by one, giving the position of the row whose cheque is
        ' shown; save_cheque uses it in openbook mode.
        Dim rowIndex As Integer
        For i As Integer = 1 To dtCheque.Rows.Count
            Try
                ' An empty, non-numeric or duplicate number, or a cheque that fails to save, ends
                ' the batch here. Cheques already printed in earlier passes stay saved.
                If UCChequeNo.TextBox.Text = Nothing Then
                    MessageBox.Show("Please enter Cheque Number.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    UCChequeNo.TextBox.Focus()
                    Exit Sub
                ElseIf objValidate.Check_ChqNo(CInt(UCChequeNo.TextBox.Text), AccountID, ChqBookID) = True Then
                    MessageBox.Show("Duplicate Cheque Number.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' Saving comes before printing, so a cheque whose print is cancelled or fails is
                ' still recorded as PRINTED.
                If Not save_cheque(rowIndex) Then Exit Sub

                If isVoucherPrint = True Then
                    ' Stores the account's highest issued ID, taken as the one just saved, then
                    ' grows the array so the next save has a free slot.
                    Dim maxid As Integer = oBLIssuedCheque.SelectMaxIssuedID(AccountID)
                    Try
                        arrIssuedNo(arrIssuedNo.Length - 1) = maxid
                        ReDim Preserve arrIssuedNo(arrIssuedNo.Length)
                    Catch ex As Exception

                    End Try

                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            ' The printer is read again on each pass, so a settings change applies from the next
            ' cheque.
            set_Printer()
            ' Refresh repaints the panel with the newly loaded labels before CaptureScreen copies
            ' its pixels.
            pLayout.Refresh()
            pLayout.Invalidate()

            CaptureScreen()

            ' In landscape the paper's width and height swap; PrintPage recomputes both from the
            ' printable area.
            If PageOrientation = "L" Then
                PrintDocument1.DefaultPageSettings.Landscape = True
                pwidth = PrintDocument1.DefaultPageSettings.PaperSize.Height
                pheight = PrintDocument1.DefaultPageSettings.PaperSize.Width
            Else
                PrintDocument1.DefaultPageSettings.Landscape = False
                pwidth = PrintDocument1.DefaultPageSettings.PaperSize.Width
                pheight = PrintDocument1.DefaultPageSettings.PaperSize.Height
            End If

            ' Cancelling the dialog skips printing this cheque, which has already been saved.
            If PrinterName = "Prompt for Printer" Then
                If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                    PrintDocument1.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
                    PrintDocument1.Print()
                End If

            Else
                PrintDocument1.PrinterSettings.PrinterName = PrinterName
                PrintDocument1.Print()
            End If

            ' Shown as a dialog (print per cheque), Print issues the shown cheque alone: the next
            ' pending cheque is shown as Skip shows it (or the form closes), and the printed row
            ' is marked printed.
            If Me.Visible Then
                ' The ID is read before Skip runs, because Skip loads the next row into CurrentID.
                ' Skip first marks this row 2 and may close the form; the loop below then sets the
                ' row to 3.
                Dim printedID As Integer = CurrentID
                btnSkip_Click(btnSkip, EventArgs.Empty)
                For Each r As DataRow In dtCheque.Rows
                    If r(0) = printedID Then r(5) = 3
                Next
                Exit Sub
            End If

            rowIndex = i
            Try
                ' Loads the next row by position for the following pass; past the last row the
                ' lookup throws and is ignored.
                setup_Cheque(dtCheque.Rows(rowIndex)(0), dtCheque.Rows(rowIndex)(1), dtCheque.Rows(rowIndex)(2), dtCheque.Rows(rowIndex)(3), _
                             dtCheque.Rows(rowIndex)(4), dtCheque.Rows(rowIndex)(6).ToString)

            Catch ex As Exception

            End Try

            Try
                ' Marks the row just printed, which sits one before the row now loaded.
                dtCheque.Rows(i - 1)(5) = 3
            Catch ex As Exception

            End Try

        Next
        ' Reached only while the form is hidden, after every row has had a pass.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Returns the page area inside both the margins and the printer's printable area, then makes
    ''' it symmetrical by using the larger inset on both sides. Example: on a page 850 wide with a
    ''' best area from 20 to 820, lngLeft is max(20, 850 - 820) = 30, so the result runs from 30 to
    ''' 820.
    ''' </summary>
    Public Function GetBestPrintableArea(ByVal e As PrintPageEventArgs) As RectangleF
        Dim lngLeft, lngTop As Single

        Dim rectMargins As RectangleF = e.MarginBounds
        Dim rectPrintable As RectangleF = e.PageSettings.PrintableArea
        Dim rectPage As RectangleF = e.PageBounds
        ' A printer that reports no printable area (Mono's CUPS printers) prints the page inside its margins.
        If e.PageSettings.PrintableArea.IsEmpty Then Return rectMargins

        If e.PageSettings.Landscape Then
            ' For landscape, X with Y and width with height are swapped so the rectangle lines up
            ' with the landscape page bounds.
            rectPrintable = New RectangleF(rectPrintable.Y, rectPrintable.X, rectPrintable.Height, rectPrintable.Width)
        End If

        Dim rectBestPrintable As New RectangleF

        ' Intersection of the margins and the printable area: the larger left and top edges with
        ' the smaller right and bottom edges.
        rectBestPrintable = rectPrintable.FromLTRB( _
           Math.Max(rectMargins.Left, rectPrintable.Left), Math.Max(rectMargins.Top, rectPrintable.Top), _
           Math.Min(rectMargins.Right, rectPrintable.Right), Math.Min(rectMargins.Bottom, rectPrintable.Bottom))

        ' Using the larger of each opposite pair of insets centres the area on the page.
        lngLeft = Math.Max(rectBestPrintable.Left, rectPage.Right - rectBestPrintable.Right)
        lngTop = Math.Max(rectBestPrintable.Top, rectPage.Bottom - rectBestPrintable.Bottom)

        rectBestPrintable = rectPrintable.FromLTRB(lngLeft, lngTop, rectPage.Right - lngLeft, rectPage.Bottom - lngTop)

        GetBestPrintableArea = rectBestPrintable

    End Function

    ''' <summary>
    ''' Zero margins make MarginBounds the whole page, so in GetBestPrintableArea only the printer's
    ''' printable area limits the result.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        PrintDocument1.DefaultPageSettings.Margins = New Margins(0, 0, 0, 0)
        PrintDocument1.OriginAtMargins = False

    End Sub

    ''' <summary>
    ''' Draws each label's text in its own font at its panel offset plus a cheque origin. The origin
    ''' comes from the QuickAlign code applied within the centred printable area, plus the
    ''' template's offsets.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Try
            ' Mono's printer graphics count in points (1/72 in), not in the 1/100 in of the page settings.
            If Type.GetType("Mono.Runtime") IsNot Nothing Then e.Graphics.ScaleTransform(0.72F, 0.72F)
            Dim borderPen As Pen

            Dim fontBrush As SolidBrush
            Dim prnArea As RectangleF

            Dim printRect As RectangleF = New RectangleF()
            Dim compString As String

            Dim tempw As Integer
            Dim temph As Integer
            printRect = GetBestPrintableArea(e)

            ' Width and height of the centred printable area, in hundredths of an inch, which the
            ' alignment codes use.
            pwidth = printRect.Width
            pheight = printRect.Height

            Dim topPosition As Integer
            Dim leftPosition As Integer

            ' Example for TC with a printable width of 800 and a panel width of 600: left = 400 -
            ' 300 = 100 and top = 0. Manual uses the panel's screen position; an unknown code
            ' leaves both at 0.
            If QuickAlign = "Manual" Then
                leftPosition = pLayout.Left
                topPosition = pLayout.Top

            ElseIf QuickAlign = "TL" Then
                leftPosition = 0 : topPosition = 0

            ElseIf QuickAlign = "TC" Then
                topPosition = 0 : leftPosition = (pwidth / 2) - (pLayout.Width / 2)

            ElseIf QuickAlign = "TR" Then
                topPosition = 0 : leftPosition = pwidth - pLayout.Width

            ElseIf QuickAlign = "CL" Then
                topPosition = (pheight / 2) - (pLayout.Height / 2) : leftPosition = 0

            ElseIf QuickAlign = "CR" Then
                topPosition = (pheight / 2) - (pLayout.Height / 2) : leftPosition = pwidth - pLayout.Width

            ElseIf QuickAlign = "BL" Then
                topPosition = pheight - pLayout.Height : leftPosition = 0

            ElseIf QuickAlign = "BC" Then
                topPosition = pheight - pLayout.Height : leftPosition = (pwidth / 2) - (pLayout.Width / 2)

            ElseIf QuickAlign = "BR" Then
                topPosition = pheight - pLayout.Height : leftPosition = pwidth - pLayout.Width

            End If

            leftPosition = leftPosition + Chq_Left
            topPosition = topPosition + Chq_Top

            'For Crossed Cheque
            Dim lineLoc As Point = New Point
            lineLoc.X = leftPosition + lblLine.Left
            lineLoc.Y = topPosition + lblLine.Top
            ' Removes only the first &, undoing the doubling done in setup_Cheque, so the printed
            ' name has a single ampersand.
            If lblRecipient.Text.Contains("&") Then
                index = lblRecipient.Text.IndexOf("&")
                compString = lblRecipient.Text.Substring(0, lblRecipient.Text.IndexOf("&"))
                compString += lblRecipient.Text.Substring(index + 1)
            Else
                compString = lblRecipient.Text
            End If

            Dim lineRect As Rectangle = New Rectangle(lineLoc, lblLine.Size)
            fontBrush = New SolidBrush(Drawing.Color.Black)

            Dim S1X, S1Y, S1width, S1height As Single
            S1X = lblRecipient.Location.X
            S1Y = lblRecipient.Location.Y
            S1width = lblRecipient.Width
            ' The payee box is as wide as the label and a fixed 100 units tall, so a long name
            ' wraps onto more lines instead of running past the label.
            S1height = 100


            Dim recipientRect As RectangleF


            recipientRect = New RectangleF(leftPosition + lblRecipient.Left, topPosition + lblRecipient.Top, S1width, S1height)

            borderPen = New Pen(Color.Transparent)
            e.Graphics.DrawRectangle(borderPen, CSng(leftPosition + lblRecipient.Left), CSng(topPosition + lblRecipient.Top), S1width, S1height)
            ' NoClip: Mono's printer graphics draw nothing of a string clipped to its rectangle.
            e.Graphics.DrawString(compString, lblRecipient.Font, fontBrush, recipientRect, New StringFormat(StringFormatFlags.NoClip))

            ' The amount, words and date parts are drawn at single points, so they never wrap.
            e.Graphics.DrawString(lblAmount.Text, lblAmount.Font, Brushes.Black, New Point(leftPosition + lblAmount.Left, topPosition + lblAmount.Top))
            e.Graphics.DrawString(lblAmountWord1.Text, lblAmountWord1.Font, Brushes.Black, New Point(leftPosition + lblAmountWord1.Left, topPosition + lblAmountWord1.Top))
            e.Graphics.DrawString(lblAmountWord2.Text, lblAmountWord2.Font, Brushes.Black, New Point(leftPosition + lblAmountWord2.Left, topPosition + lblAmountWord2.Top))

            e.Graphics.DrawString(lblD1.Text, lblD1.Font, Brushes.Black, New Point(leftPosition + lblD1.Left, topPosition + lblD1.Top))
            e.Graphics.DrawString(lblD2.Text, lblD2.Font, Brushes.Black, New Point(leftPosition + lblD2.Left, topPosition + lblD2.Top))

            If date_format = "Format4" Then
                e.Graphics.DrawString(fm.Text, fm.Font, Brushes.Black, New Point(leftPosition + fm.Left, topPosition + fm.Top))
            Else
                e.Graphics.DrawString(lblM1.Text, lblM1.Font, Brushes.Black, New Point(leftPosition + lblM1.Left, topPosition + lblM1.Top))
                e.Graphics.DrawString(lblM2.Text, lblM2.Font, Brushes.Black, New Point(leftPosition + lblM2.Left, topPosition + lblM2.Top))
            End If

            If date_format = "Format4" Then
                e.Graphics.DrawString(CS.Text, CS.Font, Brushes.Black, New Point(leftPosition + CS.Left, topPosition + CS.Top))
            End If
            e.Graphics.DrawString(lblY1.Text, lblY1.Font, Brushes.Black, New Point(leftPosition + lblY1.Left, topPosition + lblY1.Top))
            e.Graphics.DrawString(lblY2.Text, lblY2.Font, Brushes.Black, New Point(leftPosition + lblY2.Left, topPosition + lblY2.Top))

            If chkCompany.Checked Then
                e.Graphics.DrawString(lblCompany.Text, lblCompany.Font, Brushes.Black, New Point(leftPosition + lblCompany.Left, topPosition + lblCompany.Top))
            End If

            If chkAuthPerson.Checked Then
                e.Graphics.DrawString(lblAuthorizedPerson.Text, lblAuthorizedPerson.Font, Brushes.Black, New Point(leftPosition + lblAuthorizedPerson.Left, topPosition + lblAuthorizedPerson.Top))
            End If

            ' Crossed cheques always get the crossing marks: a filled bar plus an outline seven
            ' bar-heights tall. The red A/C payee text depends on showACPayee. Bearer cheques get
            ' the same marks only when chkLine is ticked.
            If ChequeType = "CROSS" Then
                If showACPayee Then
                    e.Graphics.DrawString(lblACPay.Text, lblACPay.Font, Brushes.Red, New Point(leftPosition + lblACPay.Left, topPosition + lblACPay.Top))

                End If

                e.Graphics.FillRectangle(Brushes.Black, lineRect)
                e.Graphics.DrawRectangle(Pens.Black, lineRect)
                e.Graphics.DrawRectangle(Pens.Black, lineRect.X, lineRect.Y, lineRect.Width, lineRect.Height * 7)

            Else
                If chkLine.Checked Then
                    e.Graphics.FillRectangle(Brushes.Black, lineRect)
                    e.Graphics.DrawRectangle(Pens.Black, lineRect)
                    e.Graphics.DrawRectangle(Pens.Black, lineRect.X, lineRect.Y, lineRect.Width, lineRect.Height * 7)
                End If

            End If

            ' Both separators print only when the template gave them text.
            If lblSeparator1.Visible = True Then
                e.Graphics.DrawString(lblSeparator1.Text, lblSeparator1.Font, Brushes.Black, New Point(leftPosition + lblSeparator1.Left, topPosition + lblSeparator1.Top))
                e.Graphics.DrawString(lblSeparator2.Text, lblSeparator2.Font, Brushes.Black, New Point(leftPosition + lblSeparator2.Left, topPosition + lblSeparator2.Top))
            End If

            If lblM3.Visible = True Then
                e.Graphics.DrawString(lblM3.Text, lblM3.Font, Brushes.Black, New Point(leftPosition + lblM3.Left, topPosition + lblM3.Top))
            End If

            ' Format1 and Format3 print the last two of the four year digits from lblY3 and lblY4.
            If date_format = "Format1" Or date_format = "Format3" Then

                lblY3.Visible = True
                lblY4.Visible = True
                e.Graphics.DrawString(lblY3.Text, lblY3.Font, Brushes.Black, New Point(leftPosition + lblY3.Left, topPosition + lblY3.Top))
                e.Graphics.DrawString(lblY4.Text, lblY4.Font, Brushes.Black, New Point(leftPosition + lblY4.Left, topPosition + lblY4.Top))

            End If

            'Draw Digital Signature control image
            Try
                ' The signature image is scaled to the label size and drawn. The label's
                ' background image is then cleared, so later pages draw a signature only if one is
                ' loaded again.
                If (lblDigitalSignature.Visible = True) Then
                    Using Bitmap As New Bitmap(lblDigitalSignature.BackgroundImage, lblDigitalSignature.Width, lblDigitalSignature.Height)
                        e.Graphics.DrawImage(Bitmap, New Point(leftPosition + lblDigitalSignature.Left, topPosition + lblDigitalSignature.Top))
                    End Using

                    lblDigitalSignature.BackgroundImage = Nothing
                    GC.Collect()
                    GC.WaitForPendingFinalizers()
                End If
            Catch ex As Exception

            End Try

        Catch ex As Exception
            ' Any error cancels the print job and is shown to the user.
            e.Cancel = True
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Stores the shown cheque as issued with status PRINTED. It first resolves the payee to an ID,
    ''' creating a payee for an unknown name, then inserts either a plain cheque record or, when
    ''' voucher setup exists and is active, a cheque with a one-line voucher. An error in the
    ''' voucher block is shown and returns False; an earlier error returns False silently.
    ''' </summary>
    Private Function save_cheque(ByVal rowIndex As Integer) As Boolean

        Try
            Dim i As Integer
            payeeID = 0

            dtPayee.Clear()
            dtPayee = oBLPayee.Payee_SelectAll
            ' A typed name is matched against existing payees without regard to case, and the
            ' first match wins.
            If Microsoft.VisualBasic.IsNumeric(SavePayee) = False Then 'Check exist or not
                For i = 0 To dtPayee.Rows.Count - 1
                    If dtPayee.Rows(i)("Name").ToString.ToLower = SavePayee.ToLower Then
                        payeeID = dtPayee.Rows(i)("ID")
                        Exit For
                    End If
                Next

                ' With no match, the name is inserted as a new Payee and the list is read again to
                ' get its ID.
                If payeeID = 0 Then
                    'new payee create , new payee save
                    oPayee.Name = SavePayee
                    oPayee.Type = "Payee"
                    oBLPayee.DBInsert(oPayee)
                    dtPayee.Clear()
                    dtPayee = oBLPayee.Payee_SelectAll

                    For i = 0 To dtPayee.Rows.Count - 1
                        If dtPayee.Rows(i)("Name").ToString.ToLower = SavePayee.ToLower Then
                            payeeID = dtPayee.Rows(i)("ID")
                            Exit For
                        End If
                    Next
                End If
            Else
                ' A numeric recipient is already a payee ID.
                payeeID = SavePayee
            End If

            oIssuedCheque.AccountID = AccountID
            oIssuedCheque.PayeeID = payeeID
            ' The text is converted on assignment; PrintClick has already checked that it is a
            ' numeric, unused number.
            oIssuedCheque.ChequeNumber = UCChequeNo.TextBox.Text
            oIssuedCheque.IssuedDate = Now.Date
            oIssuedCheque.ChequeDate = ChequeDate
            oIssuedCheque.Amount = Amount
            oIssuedCheque.Description = txtDescription.Text
            oIssuedCheque.IssuedBy = LoginName
            oIssuedCheque.CrossStatus = Cross
            oIssuedCheque.ChequeStatus = "PRINTED"
            oIssuedCheque.VoucherNo = 0
            oIssuedCheque.CompID = CompID
            oIssuedCheque.ReconStatus = "NOT CLEAR"
            oIssuedCheque.ReconDate = Nothing
            oIssuedCheque.ChequeBookID = ChqBookID


            'Using Voucher
            Try
                Dim vouid As Integer
                dtVoucher.Clear()
                dtVoucher = oBLVoucher.SelectAll(CompID)
                ' No voucher setup rows means no voucher: the cheque is stored alone and voucher
                ' printing is not offered on close.
                If dtVoucher.Rows.Count = 0 Then
                    oBLIssuedCheque.DBInsertCheque(oIssuedCheque)
                    isVoucherPrint = False
                Else
                    create_Temp()

                    '***************** added for safe save withdrawal type 27-09-2011********
                    dtWithdwlType.Clear()
                    ' Makes sure a withdrawal type named CHEQUE exists, inserting one if needed,
                    ' and takes its ID from column 0. The filter matches the inserted name Cheque
                    ' because DataTable comparisons ignore case by default.
                    dtWithdwlType = oBLWithdwlType.SelectAll
                    rowWithdwl = dtWithdwlType.Select("WithdrawalName='CHEQUE'")
                    If rowWithdwl.Length = 0 Then
                        oWithdwlType.WithdrawTypeName = "Cheque"
                        oBLWithdwlType.DBInsert(oWithdwlType)
                    End If
                    dtWithdwlType.Clear()
                    dtWithdwlType = oBLWithdwlType.SelectAll
                    rowWithdwl = dtWithdwlType.Select("WithdrawalName='CHEQUE'")
                    WithdwlTypeID = CInt(rowWithdwl(0).Item(0))
                    oIssuedCheque.WithdrawalTypeID = WithdwlTypeID

                    ' The VoucherActive text is converted to Boolean; False stores the cheque
                    ' without a voucher.
                    If dtVoucher.Rows(0)("VoucherActive").ToString Then
                        ' The next voucher number for the company is one past the highest stored,
                        ' and it also serves as the receipt number.
                        vouid = oBLIssuedCheque.SelectMaxVoucherByComp(CompID)
                        vouid = vouid + 1
                        oIssuedCheque.VoucherNo = vouid
                        oIssuedCheque.ReceiptNo = vouid
                        oIssuedCheque.ReceiptYear = Now.Date.Year
                        oIssuedCheque.Status = "Normal"

                        dr = dt.NewRow
                        dr(0) = vouid
                        If txtDescription.Text = Nothing Then
                            dr(1) = ""
                        Else
                            dr(1) = txtDescription.Text.Replace("'", "''")
                        End If

                        ' The columns follow create_Temp: account code and the three taxes are 0,
                        ' and the amount is the cheque amount.
                        dr(2) = 0
                        dr(3) = Amount
                        dr(4) = 0
                        dr(5) = 0
                        dr(6) = 0

                        dt.Rows.Add(dr)

                        oVouDetail.VoucherDetail = dt

                        oBLIssuedCheque.DBInsert(oIssuedCheque, oVouDetail)
                        isVoucherPrint = True
                    Else
                        oBLIssuedCheque.DBInsertCheque(oIssuedCheque)
                        isVoucherPrint = False
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try
            save_cheque = True

            ' The box is cleared and then refilled with the next number, so the next pass of
            ' PrintClick checks a fresh value.
            UCChequeNo.TextBox.Text = ""
            ' Also resets lblCompany to the shared Company value.
            get_accountinfo()

            If openbook = True Then
                ' Takes the next row's preset number. Example: startno 1001 and rowIndex 0 give 1002.
                UCChequeNo.TextBox.Text = dtCheque.Rows(rowIndex + 1)("ChequeNumber")
            Else
                get_ChequeNo()
            End If

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Rebuilds dt with seven text columns for a single voucher detail line; running it before each
    ''' voucher save keeps rows from carrying over.
    ''' </summary>
    Private Sub create_Temp()
        dt.Columns.Clear()
        dt.Clear()

        dt.Columns.Add("VoucherNo")
        dt.Columns.Add("Description")
        dt.Columns.Add("AcctCode")
        dt.Columns.Add("Amount")
        dt.Columns.Add("Tax1")
        dt.Columns.Add("Tax2")
        dt.Columns.Add("Tax3")
    End Sub

    ''' <summary>
    ''' Loads the company row for CompID. AmountToWords reads its AmountFormatID, so this must run
    ''' before any cheque is shown; an error leaves dtCompany as it was after Clear.
    ''' </summary>
    Private Sub setup_compAuthPerson()
        Try
            dtCompany.Clear()
            dtCompany = oBLCompany.SelectByID(CompID)
            lblCompany.Text = dtCompany.Rows(0)("CompanyName")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Marks the shown cheque as 2 and shows the next pending row after it, closing the form when
    ''' none is left.
    ''' </summary>
    Private Sub btnSkip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSkip.Click
        Try
            Dim i As Integer
            Dim j As Integer
            Dim found As Boolean = False

            ' CurrentID is compared with the row count here and used as a starting row position
            ' below, so this depends on row IDs matching row positions; for example, with IDs 0 to
            ' 4 in order, skipping ID 2 searches rows 3 and 4.
            If CurrentID = dtCheque.Rows.Count Then
                Me.Close()
            Else
                For i = 0 To dtCheque.Rows.Count - 1
                    If dtCheque.Rows(i)(0) = CurrentID Then
                        dtCheque.Rows(i)(5) = 2
                        Exit For
                    End If
                Next

                For j = CurrentID + 1 To dtCheque.Rows.Count - 1
                    If dtCheque.Rows(j)(5) = 1 Then
                        setup_Cheque(dtCheque.Rows(j)(0), dtCheque.Rows(j)(1), dtCheque.Rows(j)(2), dtCheque.Rows(j)(3), _
                                             dtCheque.Rows(j)(4), dtCheque.Rows(j)(6).ToString)
                        found = True
                        Exit For
                    End If
                Next
                If found = False Then
                    Me.Close()
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Closing without printing leaves every remaining pending row marked 2.
    ''' </summary>
    Private Sub btnSkipAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSkipAll.Click
        Try
            Dim i As Integer

            ' Marks every pending row skipped; rows already printed stay printed.
            For i = 0 To dtCheque.Rows.Count - 1
                If dtCheque.Rows(i)(5) = 1 Then dtCheque.Rows(i)(5) = 2
            Next

            Me.Close()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Shows or hides the company label on screen; PrintPage tests the checkbox, not the label.
    ''' </summary>
    Private Sub chkCompany_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkCompany.ToggleStateChanged
        If Me.chkCompany.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On Then
            lblCompany.Visible = True
        Else
            lblCompany.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides the authorised person label on screen; PrintPage tests the checkbox itself.
    ''' </summary>
    Private Sub chkAuthPerson_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkAuthPerson.ToggleStateChanged
        If chkAuthPerson.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On Then
            lblAuthorizedPerson.Visible = True
        Else
            lblAuthorizedPerson.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' For bearer cheques, ticking the box adds the crossing line on screen and in print; crossed
    ''' cheques hide this box.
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

    ''' <summary>
    ''' All setup runs in formload, which needs get_chqinfo to have been called before the form is
    ''' shown.
    ''' </summary>
    Private Sub frmNewChqBatchPrinting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        formload()

    End Sub
#End Region

End Class
End Namespace
