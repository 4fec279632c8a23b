' Loads deposit receipt rows, adds an amount-in-words column to each, binds them to an RDLC local
' report and prints the result with no on-screen preview. Rows come either from the range form's
' temporary table or from a single DepositID lookup. Export renders every page into a file stream
' kept in m_streams. PrintPage then draws those streams one after another, with m_currentPageIndex
' as the shared cursor. Load drives the whole sequence (data, report, printer choice, render,
' print) and closes the form at the end, so both public fields must be set before the form is
' shown.
Imports BL
Imports System.IO
Imports System.Text
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Imaging
Imports System.Drawing.Printing

Namespace ValmeRex
Public Class PrintDeposit
    Dim oBLDeposit As New clsDepositDetail
    Dim oBLPrinter As New clsDefaultPrinter
    Dim oBLCompany As New clsCompany
    Dim oBLAccount As New clsAccount
    Dim dtPrinter As New DataTable
    Dim dtCompany As New DataTable
    Dim dtAccount As New DataTable
    Dim dtReport As New DataTable
    Dim drReport As DataRow
    Dim report As LocalReport = New LocalReport
    Dim objAmtinWords As New clsAmountToWords
    Dim objnewAmount As New clsAmountInWords
    ''' <summary>
    ''' "Range" takes the rows from FrmDepositPrintRange.dttemp; any other value loads the single
    ''' receipt given by DepositID.
    ''' </summary>
    Public ReportType As String = ""
    Public DepositID As Integer
    Dim dt As New DataTable
    Private m_currentPageIndex As Integer
    ''' <summary>
    ''' Holds one stream per rendered page, in page order. Export fills it, PrintPage reads it and
    ''' FormClosed closes it.
    ''' </summary>
    Private m_streams As IList(Of Stream)
    Private PrinterName As String
    Private MainUnit As String
    Private FractionUnit As String
    Private AccountID As Integer
    Private showBefore As Boolean


    ''' <summary>
    ''' Reads only the first returned row, so the account must exist. The three values it sets feed
    ''' the amount-to-words conversion for the current row.
    ''' </summary>
    Private Sub get_accountinfo(ByVal accountid As Integer)
        dtAccount.Clear()
        dtAccount = oBLAccount.SelectByAcctID(accountid)
        MainUnit = dtAccount.Rows(0)("MainUnit")
        FractionUnit = dtAccount.Rows(0)("FractionUnit")
        showBefore = dtAccount.Rows(0)("ShowBefore")
    End Sub


    ''' <summary>
    ''' Closes the page streams and clears the list so they are released once the form goes away.
    ''' </summary>
    Private Sub PrintDeposit_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Not (m_streams Is Nothing) Then
            For Each stream As Stream In m_streams
                stream.Close()
            Next
            m_streams = Nothing
        End If
    End Sub
    Private Sub PrintDeposit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dt.Clear()

        dtCompany.Clear()
        dtCompany = oBLCompany.SelectByID(CompID)

        If ReportType = "Range" Then
            dt = FrmDepositPrintRange.dttemp
        Else
            RetrievebyID()
        End If
        ' The range table may already carry this column from an earlier print, so it is added only
        ' when missing.
        If Not dt.Columns.Contains("AmountInWords") Then
            dt.Columns.Add("AmountInWords")
        End If
        ' The account is looked up for each row, so a range that spans accounts gets each
        ' receipt's own currency units.
        For i As Integer = 0 To dt.Rows.Count - 1
            AccountID = dt.Rows(i)("AccountID")
            get_accountinfo(AccountID)
            ' AmountFormatID 1 selects DollarsToString; any other value selects Get_Amount. Both
            ' take the same units and the ShowBefore flag.
            If CInt(dtCompany.Rows(0)("AmountFormatID").ToString) = 1 Then
                dt.Rows(i)("AmountInWords") = objAmtinWords.DollarsToString(dt.Rows(i)("Amount").ToString, MainUnit, FractionUnit, True, showBefore)
            Else
                dt.Rows(i)("AmountInWords") = objnewAmount.Get_Amount(dt.Rows(i)("Amount").ToString, MainUnit, FractionUnit, showBefore)
            End If
        Next
        rdlcViewer.ProcessingMode = ProcessingMode.Local
        ' The company flag picks between the two receipt layouts.
        If dtCompany.Rows(0)("RenewDepositRpt") = True Then
            rdlcViewer.LocalReport.ReportPath = Application.StartupPath & "\Reports\DepositReceipt1.rdlc"
        Else
            rdlcViewer.LocalReport.ReportPath = Application.StartupPath & "\Reports\DeptRptwithOldID.rdlc"
        End If

        Dim reportDataSource As New ReportDataSource()
        ' This name must match the dataset name defined inside the RDLC, or the report gets no
        ' data.
        reportDataSource.Name = "ValmeRex"
        reportDataSource.Value = dt
        rdlcViewer.LocalReport.DataSources.Clear()
        rdlcViewer.LocalReport.DataSources.Add(reportDataSource)
        rdlcViewer.RefreshReport()

        ' Order matters here: the printer name is read, pages are rendered into m_streams, then
        ' the cursor is reset before any PrintPage call.
        set_Printer()
        Export(rdlcViewer.LocalReport)
        m_currentPageIndex = 0
        If PrinterName = "Prompt for Printer" Then
            Print()
        Else
            PrintDirect()
        End If
        Me.Close()

    End Sub
    Private Sub set_Printer()
        dtPrinter.Clear()
        dtPrinter = oBLPrinter.SelectAll
        ' Only the first row's VouPrinter is used. The value "Prompt for Printer" switches to the
        ' dialog path.
        PrinterName = dtPrinter.Rows(0)("VouPrinter")


    End Sub

    Private Function CreateStream(ByVal name As String, ByVal fileNameExtension As String, ByVal encoding As Encoding, ByVal mimeType As String, ByVal willSeek As Boolean) As Stream
        ' The file goes two folders above the working directory, named from the renderer's name
        ' and extension. FileMode.Create overwrites an existing file of that name.
        Dim stream As Stream = New FileStream("..\..\" & name & "." & fileNameExtension, FileMode.Create)
        m_streams.Add(stream)
        Return stream
    End Function

    Private Sub Export(ByVal report As LocalReport)
        ' Pages are rendered as EMF on an 8 by 11 inch page with quarter-inch margins on all
        ' sides.
        Dim deviceInfo As String = "<DeviceInfo>" & _
            "  <OutputFormat>EMF</OutputFormat>" & _
            "  <PageWidth>8in</PageWidth>" & _
            "  <PageHeight>11.0in</PageHeight>" & _
            "  <MarginTop>0.25in</MarginTop>" & _
            "  <MarginLeft>0.25in</MarginLeft>" & _
            "  <MarginRight>0.25in</MarginRight>" & _
            "  <MarginBottom>0.25in</MarginBottom>" & _
            "</DeviceInfo>"
        Dim warnings As Warning() = Nothing
        m_streams = New List(Of Stream)()
        ' Render calls CreateStream once for each page it produces.
        report.Render("Image", deviceInfo, AddressOf CreateStream, warnings)
        ' The loop runs backwards so that RemoveAt does not shift indexes it has not yet checked.
        ' Empty streams are dropped so no blank page is printed.
        For i As Integer = m_streams.Count - 1 To 0 Step -1
            If m_streams(i).Length = 0 Then
                m_streams.RemoveAt(i)
            End If
        Next

        Dim s As Stream
        ' Each stream is rewound so that Image.FromStream reads it from the start.
        For Each s In m_streams
            s.Position = 0
        Next
    End Sub

    Private Sub PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs)

        ' Each PrintPage call draws one rendered page (PNG: Mono cannot play EMF back). The index
        ' must be 0 before Print starts, or pages are skipped or the index runs past the list.
        Dim pageImage As Image = Image.FromStream(m_streams(m_currentPageIndex))
        ' The page image is stretched to the full physical page bounds.
        ev.Graphics.DrawImage(pageImage, ev.PageBounds)
        m_currentPageIndex += 1
        ' With two streams, the first call moves the index to 1 and keeps going; the second moves
        ' it to 2 and stops.
        ev.HasMorePages = (m_currentPageIndex < m_streams.Count)
    End Sub

    ''' <summary>
    ''' Tries each installed printer and returns the first one reported as default, or an empty
    ''' string if none is.
    ''' </summary>
    Private Function GetDefaultPrinter() As String
        Dim settings As New System.Drawing.Printing.PrinterSettings

        For Each printer As String In _
            System.Drawing.Printing.PrinterSettings.InstalledPrinters
            settings.PrinterName = printer
            If settings.IsDefaultPrinter Then Return printer
        Next
        Return String.Empty
    End Function
    ''' <summary>
    ''' Cancelling the dialog prints nothing. The chosen printer name is copied onto the document
    ''' before printing.
    ''' </summary>
    Private Sub Print()

        Dim PrintDoc As New Printing.PrintDocument()
        PrintDialog1.Document = PrintDoc
        If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            ' Print to the selected printer.
            Dim printer_name As String = _
                PrintDialog1.PrinterSettings.PrinterName
            ' Make sure the file generated successfully.
            If m_streams Is Nothing Or m_streams.Count = 0 Then
                Exit Sub
            End If

            ' Print to the chosen printer.
            PrintDoc.PrinterSettings.PrinterName = printer_name

            ' See if the printer is legal.
            If Not PrintDoc.PrinterSettings.IsValid Then
                Dim msg As String = String.Format(
                    "Can't find printer ""{0}"".", printer_name)
                MessageBox.Show(msg, appName,
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The handler is attached to this new document only, so earlier documents cannot
            ' receive the page events.
            AddHandler PrintDoc.PrintPage, AddressOf PrintPage

            ' Print.
            PrintDoc.Print()

        End If

    End Sub
    ''' <summary>
    ''' Prints without a dialog to the configured voucher printer. Any exception raised while
    ''' printing is shown as one generic message.
    ''' </summary>
    Private Sub PrintDirect()
        Try
            Dim PrintDoc As New Printing.PrintDocument()

            ' Make sure something was created.
            If m_streams Is Nothing Or m_streams.Count = 0 Then
                Exit Sub


            End If

            ' Print to the chosen printer.
            PrintDoc.PrinterSettings.PrinterName = PrinterName

            ' See if the printer is legal.
            If Not PrintDoc.PrinterSettings.IsValid Then
                Dim msg As String = String.Format(
                    "Can't find printer ""{0}"".", PrinterName)
                MessageBox.Show(msg, appName,
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            AddHandler PrintDoc.PrintPage, AddressOf PrintPage

            ' Print.
            PrintDoc.Print()

        Catch ex As Exception
            MessageBox.Show("Fail Printing.", appName,
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Replaces dt with the receipt rows for DepositID; the Clear call only empties the table being
    ''' replaced.
    ''' </summary>
    Sub RetrievebyID()
        dt.Clear()
        dt = oBLDeposit.SelectDepositReceipt(DepositID)
    End Sub


End Class
End Namespace
