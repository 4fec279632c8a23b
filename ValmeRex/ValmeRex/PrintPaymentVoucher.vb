' Loads the company settings and one issued cheque voucher record, binds the record to an RDLC
' payment voucher report, and renders each page to an EMF image stream. It then prints those pages
' and closes the form. The company's RenewVoucherRpt flag picks one of two report layouts. The
' stored voucher printer setting decides between a print dialog and printing straight to that
' printer. Export fills m_streams and PrintPage reads them by m_currentPageIndex, so Export must
' run and the index must be reset before either print path starts.
Imports BL
Imports DL
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports Microsoft.Reporting.WinForms
Imports System.Data.SqlClient

Namespace ValmeRex
Public Class PrintPaymentVoucher
    Dim oBLIssuedChq_Vou As New BL.clsIssuedChq_Voucher
    Dim oBLPrinter As New BL.clsDefaultPrinter
    Dim oBLCompany As New BL.clsCompany
    Dim dtPrinter As New DataTable
    Dim dtReport As New DataTable
    Dim dtCompany As New DataTable
    Dim drReport As DataRow
    Dim report As New LocalReport

    Public ReportType As String
    ''' <summary>
    ''' Must be set by the caller before the form loads, because Load passes it to SelectByID to
    ''' fetch the voucher row.
    ''' </summary>
    Public RptIssuedID As Integer
    Dim dt As New DataTable
    Public dtIssuedID As New DataTable
    Public dtPrintRange As New DataTable

    ''' <summary>
    ''' Closes the page streams created by Export. The null check covers a form that closes before
    ''' Export ran.
    ''' </summary>
    Private Sub PrintPaymentVoucher_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Not (m_streams Is Nothing) Then
            For Each stream As IO.Stream In m_streams
                stream.Close()
            Next
            m_streams = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The whole fetch, render and print pipeline runs during Load. Any exception, such as a
    ''' missing company or voucher row, is shown as a message and the form closes.
    ''' </summary>
    Private Sub PrintPaymentVoucher_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            dt.Clear()
            dtCompany.Clear()
            dtCompany = oBLCompany.SelectByID(CompID)

            dt = oBLIssuedChq_Vou.SelectByID(RptIssuedID) 'for printing

            rdlcViewer.ProcessingMode = Microsoft.Reporting.WinForms.ProcessingMode.Local
            ' Assumes the company table has at least one row. Otherwise the exception is caught
            ' below.
            If dtCompany.Rows(0)("RenewVoucherRpt") = True Then
                rdlcViewer.LocalReport.ReportPath = System.Windows.Forms.Application.StartupPath & "\Reports\Payment_Voucher.rdlc"
            Else
                rdlcViewer.LocalReport.ReportPath = System.Windows.Forms.Application.StartupPath & "\Reports\Payment_VoucherOldID.rdlc"
            End If

            Dim rd As New ReportDataSource
            ' This name must match the dataset name declared inside the .rdlc file, or the report
            ' finds no data.
            rd.Name = "ValmeRex"
            rd.Value = dt
            Me.rdlcViewer.LocalReport.DataSources.Clear()
            Me.rdlcViewer.LocalReport.DataSources.Add(rd)

            ' The company name parameter comes from the third column (index 2) of the first
            ' voucher row, not from dtCompany.
            Dim rpt1 As New ReportParameter("paramCompName", dt.Rows(0)(2).ToString)
            Me.rdlcViewer.LocalReport.SetParameters(New ReportParameter() {rpt1})

            Me.rdlcViewer.RefreshReport()

            set_Printer()
            Export(rdlcViewer.LocalReport)
            ' Reset before printing because PrintPage advances this index on every page.
            m_currentPageIndex = 0

            ' The literal setting value "Prompt for Printer" means the user chooses a printer in a
            ' dialog. Any other value is used as a printer name.
            If PrinterName = "Prompt for Printer" Then
                Print()
            Else
                PrintDirect()
            End If

            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End Try
    End Sub

    Sub set_Printer()
        dtPrinter.Clear()
        dtPrinter = oBLPrinter.SelectAll
        ' Reads the VouPrinter column of the first row. An empty settings table throws, and Load's
        ' handler catches it.
        PrinterName = dtPrinter.Rows(0)("VouPrinter")
    End Sub


    Private m_currentPageIndex As Integer
    Private m_streams As IList(Of IO.Stream)

    Private PrinterName As String
    ''' <summary>
    ''' Render calls this once per stream it needs. Each stream is a file two directories above the
    ''' working directory, overwritten by FileMode.Create, and kept in m_streams for PrintPage and
    ''' FormClosed.
    ''' </summary>
    Private Function CreateStream(ByVal name As String, ByVal fileNameExtension As String, ByVal encoding As System.Text.Encoding, ByVal mimeType As String, ByVal willSeek As Boolean) As IO.Stream
        Dim stream As IO.Stream = New IO.FileStream("..\..\" & name & "." & fileNameExtension, IO.FileMode.Create)
        m_streams.Add(stream)
        Return stream
    End Function

    Private Sub Export(ByVal report As LocalReport)
        ' Renders EMF pages at 8 by 11 inches with quarter-inch margins, one stream per page.
        Dim deviceInfo As String =
            "<DeviceInfo>" &
                "  <OutputFormat>EMF</OutputFormat>" &
                "  <PageWidth>8in</PageWidth>" &
                "  <PageHeight>11.0in</PageHeight>" &
                "  <MarginTop>0.25in</MarginTop>" &
                "  <MarginLeft>0.25in</MarginLeft>" &
                "  <MarginRight>0.25in</MarginRight>" &
                "  <MarginBottom>0.25in</MarginBottom>" &
                "</DeviceInfo>"
        Dim warnings() As Warning = Nothing
        ' Created before Render because CreateStream adds to this list.
        m_streams = New List(Of IO.Stream)()
        report.Render("Image", deviceInfo, AddressOf CreateStream, warnings)
        ' Walks backwards so that RemoveAt does not shift entries not yet visited. Dropping empty
        ' streams keeps the page count equal to the real pages.
        For i As Integer = m_streams.Count - 1 To 0 Step -1
            If m_streams(i).Length = 0 Then m_streams.RemoveAt(i)
        Next
        ' Rewinds each stream so Image.FromStream reads the page from its start.
        For Each stream As IO.Stream In m_streams
            stream.Position = 0
        Next
    End Sub

    Private Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim pageImage As Image = Image.FromStream(m_streams(m_currentPageIndex))
        ' Draws over the whole PageBounds; the margins are already part of the rendered page.
        e.Graphics.DrawImage(pageImage, e.PageBounds)
        m_currentPageIndex += 1
        ' With three streams, the index reaches 3 after the third page, and 3 < 3 is false, so
        ' printing stops.
        e.HasMorePages = (m_currentPageIndex < m_streams.Count)
    End Sub

    ''' <summary>
    ''' Returns the installed printer flagged as default, or an empty string if none is flagged.
    ''' </summary>
    Private Function GetDefaultPrinter() As String
        Dim settings As New System.Drawing.Printing.PrinterSettings
        For Each printer As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            settings.PrinterName = printer
            If settings.IsDefaultPrinter Then Return printer
        Next printer
        Return String.Empty
    End Function

    Private Sub Print()
        Dim printDoc As New Printing.PrintDocument
        PageSetupDialog1.Document = printDoc
        Me.PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = False
        printDoc.PrinterSettings.DefaultPageSettings.Landscape = False
        ' If the dialog is cancelled nothing prints, and Load still closes the form.
        If Me.PrintDialog1.ShowDialog = DialogResult.OK Then
            Dim printerName As String = Me.PrintDialog1.PrinterSettings.PrinterName
            If m_streams Is Nothing Or m_streams.Count = 0 Then Return
            printDoc.PrinterSettings.PrinterName = printerName
            ' IsValid is false when no installed printer has the chosen name.
            If (Not printDoc.PrinterSettings.IsValid) Then
                Dim msg As String = String.Format("Can't find printer ""{0}"".", printerName)
                MessageBox.Show(msg, appName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Return
            End If
            AddHandler printDoc.PrintPage, AddressOf PrintPage
            printDoc.Print()
        End If
    End Sub

    ''' <summary>
    ''' Prints to the stored printer name without a dialog. Any failure during printing shows only a
    ''' generic message.
    ''' </summary>
    Private Sub PrintDirect()
        Try
            Dim printDoc As New Printing.PrintDocument
            If m_streams Is Nothing Or m_streams.Count = 0 Then Return
            Me.PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = False

            printDoc.PrinterSettings.PrinterName = PrinterName
            printDoc.PrinterSettings.DefaultPageSettings.Landscape = False
            If (Not printDoc.PrinterSettings.IsValid) Then
                Dim msg As String = String.Format("Can't find printer ""{0}"".", PrinterName)
                MessageBox.Show(msg, appName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Return
            End If
            AddHandler printDoc.PrintPage, AddressOf PrintPage
            printDoc.Print()
        Catch ex As Exception
            MessageBox.Show("Fail Printing.", appName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

End Class
End Namespace
