Imports Telerik.WinControls
Imports Telerik.WinControls.Themes.Windows7
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports BL
Imports DL
Imports System.IO
Imports System.Xml
Namespace ValmeRex
Public Class frmImportCheque
    Dim objChq As New ChequeForm
    ''' <summary>
    ''' Set by the alignment screen that opens this preview (the tab's frmChequeForm or the
    ''' ChequeForm dialog): its bank, orientation, quick-align and company/signatory choices.
    ''' </summary>
    Friend BankCode, QuickAlign As String, Landscape, ShowCompany, ShowAuthSignatory As Boolean
    Dim oBLPrinter As New BL.clsDefaultPrinter
    Dim dtPrinter As New DataTable
    Dim PrinterName As String
    Public _dateformat As String
    Private memoryImage As Bitmap
    Private img As Image
    Private pwidth As Integer
    Private pheight As Integer
    Dim g As Graphics = Me.CreateGraphics
    Dim dtChqAdjust As New DataTable
    Dim oBLChq_LRTB As New BL.clsChq_LRTB
    ''' <summary>
    ''' The path ends in a backslash because template file names are appended directly.
    ''' </summary>
    Dim filepath As String = Application.StartupPath & "\Cheque\ChqTemplate\"

    <DllImport("gdi32.dll")> _
    Public Shared Function BitBlt(ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, _
    ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, _
    ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Long
    End Function

    Private Enum EDrawingOptions
        PRF_CHECKVISIBLE = &H1
        PRF_NONCLIENT = &H2
        PRF_CLIENT = &H4
        PRF_ERASEBKGND = &H8
        PRF_CHILDREN = &H10
        PRF_OWNED = &H20
    End Enum

    <DllImportAttribute("user32", SetLastError:=True, CharSet:=CharSet.Auto)> _
    Public Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal Msg As Integer, _
        ByVal wParam As IntPtr, ByVal lParam As Integer) As Integer
    End Function

    Private Sub frmImportCheque_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' If the culture name is invalid, the form keeps its designer language.
            ChangeLanguage(App_Language)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Resources are applied to the form, its direct controls and one level inside panels. Controls
    ''' nested deeper keep their current values.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As String)
        Language = lang
        Dim ci As New System.Globalization.CultureInfo(lang)
        Dim res As New System.ComponentModel.ComponentResourceManager(Me.GetType())
        res.ApplyResources(Me, "$this", ci)
        For Each control As Control In Me.Controls
            If TypeOf control Is System.Windows.Forms.Panel Or TypeOf control Is Telerik.WinControls.UI.RadPanel Then
                For Each panelControl As Control In control.Controls
                    res.ApplyResources(panelControl, panelControl.Name, ci)
                Next
            End If
            res.ApplyResources(control, control.Name, ci)
        Next
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub CaptureScreen()
        Dim myGraphics As Graphics = Me.pLayout.CreateGraphics()
        Dim s As Size = Me.pLayout.Size
        memoryImage = New Bitmap(s.Width, s.Height, myGraphics)
        Dim memoryGraphics As Graphics = Graphics.FromImage(memoryImage)
        Dim dc1 As IntPtr = myGraphics.GetHdc
        Dim dc2 As IntPtr = memoryGraphics.GetHdc
        ' Copies the panel's on-screen pixels into memoryImage. Any part of the panel that is
        ' covered or off screen is copied as it currently appears.
        BitBlt(dc2, 0, 0, Me.pLayout.ClientRectangle.Width, Me.pLayout.ClientRectangle.Height, dc1, 0, 0, CopyPixelOperation.SourceCopy)
        myGraphics.ReleaseHdc(dc1)
        memoryGraphics.ReleaseHdc(dc2)
    End Sub

    Private Sub set_Printer()
        dtPrinter.Clear()
        dtPrinter = oBLPrinter.SelectAll
        ' The printer table must have at least one row. An empty table throws here, and the click
        ' handler has no handler of its own.
        PrinterName = dtPrinter.Rows(0).Item("ChqPrinter")
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        set_Printer()
        Me.pLayout.Refresh()
        Me.pLayout.Invalidate()
        Me.CaptureScreen()
        PrintDocument1.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(0, 0, 0, 0)
        If Landscape Then
            PrintDocument1.DefaultPageSettings.Landscape = True
            ' PaperSize reports portrait dimensions, so width and height are swapped for
            ' landscape. PrintPage later replaces both with the printable area.
            pwidth = PrintDocument1.DefaultPageSettings.PaperSize.Height
            pheight = PrintDocument1.DefaultPageSettings.PaperSize.Width
        Else
            PrintDocument1.DefaultPageSettings.Landscape = False
            pwidth = PrintDocument1.DefaultPageSettings.PaperSize.Width
            pheight = PrintDocument1.DefaultPageSettings.PaperSize.Height
        End If
        ' This stored text means ask the user. A cancelled dialog prints nothing, but the form is
        ' still disposed below.
        If PrinterName = "Prompt for Printer" Then
            If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                PrintDocument1.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
                PrintDocument1.Print()
            End If
        Else
            PrintDocument1.PrinterSettings.PrinterName = PrinterName
            PrintDocument1.Print()
        End If
        ' Disposal runs on every path, including a cancelled dialog, so the form cannot be reused
        ' after Print is clicked. Closed first: under Mono a modal form only disposed leaves its owner disabled.
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Returns the largest rectangle inside both the margins and the printer's printable area, with
    ''' equal gaps on opposite sides. Example with zero margins on a page 850 wide: PrintableArea
    ''' X=20, Width=800 gives left 20 and right 820; the right gap is 30, so xMargin is 30 and the
    ''' result runs 30 to 820, width 790.
    ''' </summary>
    Public Function GetBestPrintableArea(ByVal e As PrintPageEventArgs) As RectangleF

        ' Get the margins set on this page, so we can the amount of space within the Margins
        Dim marginsRect As RectangleF = CType(e.MarginBounds, RectangleF)

        Dim printerMargins As RectangleF = e.PageSettings.PrintableArea
        Dim paperRect As RectangleF = CType(e.PageBounds, RectangleF)
        ' A printer that reports no printable area (Mono's CUPS printers) prints the page inside its margins.
        If e.PageSettings.PrintableArea.IsEmpty Then Return marginsRect

        ' Landscape calculations are different, 
        ' mostly because the paper is rotate clockwise 90 degrees from normal
        If e.PageSettings.Landscape Then
            ' Switch the Printable area of the margins
            printerMargins = New RectangleF(printerMargins.Y, printerMargins.X, printerMargins.Height, printerMargins.Width)
        End If

        ' This will hold the printableArea
        Dim bestRect As New RectangleF()
        ' Set the return rectangle by taking the maximum 
        ' of 2 rectangles and the minimum of two others

        ' Margins can't overlap the physical page or go beyond the physical unprintable area,
        ' So we take the greater of the two boundaries for the beginning and the
        ' less of the physical bottom of the page or the phscial page printable area (whichever is smaller)
        bestRect = RectangleF.FromLTRB(Math.Max(marginsRect.Left, printerMargins.Left), _
                                       Math.Max(marginsRect.Top, printerMargins.Top), _
                                       Math.Min(marginsRect.Right, printerMargins.Right), _
                                       Math.Min(marginsRect.Bottom, printerMargins.Bottom))

        ' The bottom and right use the less of the bottom and completely right of the margin rectangle.
        ' They may go beyond the physical printable area of the page
        ' We need to set the right and bottom of the rectangle to be at least	the printer margins (those are already
        ' within the "printer's physical printable area" but could go	beyond marginBounds.

        Dim xMargin As Single = Math.Max(bestRect.Left, paperRect.Right - bestRect.Right)
        ' Taking the larger gap on each axis keeps the rectangle centred on the paper, at the cost
        ' of the smaller side's extra space.
        Dim yMargin As Single = Math.Max(bestRect.Top, paperRect.Bottom - bestRect.Bottom)

        bestRect = RectangleF.FromLTRB(xMargin, yMargin, paperRect.Right - xMargin, paperRect.Bottom - yMargin)

        Return bestRect
    End Function

    Private Sub PrintDocument1_BeginPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        PrintDocument1.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(0, 0, 0, 0)
        ' With OriginAtMargins False, drawing coordinates start at the printable area's corner
        ' rather than at the margins.
        PrintDocument1.OriginAtMargins = False
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Any failure in here cancels the page and shows the error.
        Try
            ' Mono's printer graphics count in points (1/72 in), not in the 1/100 in of the page settings.
            If Type.GetType("Mono.Runtime") IsNot Nothing Then e.Graphics.ScaleTransform(0.72F, 0.72F)
            Dim x As Integer
            Dim y As Integer
            Dim xmlDoc As XmlDataDocument = New XmlDataDocument
            ' The template is chosen by the bank name shown in the dropdown, as "Tpl_" plus that
            ' text plus ".xml" under filepath. If the file is missing, the exception goes to the
            ' catch below and the page is cancelled.
            Dim fs As FileStream = New FileStream(filepath & "Tpl_" & BankCode & ".xml", FileMode.Open, FileAccess.Read)
            xmlDoc.Load(fs)

            Dim elem As XmlNodeList = xmlDoc.GetElementsByTagName("Control")

            Dim strControl As String
            For counter As Integer = 0 To elem.Count - 1
                strControl = elem(counter).ChildNodes.Item(0).InnerText.Trim
                For Each objCtrl As Control In Me.pLayout.Controls
                    If strControl = elem(counter).ChildNodes.Item(0).InnerText.Trim Then
                        If strControl = "pLayout" Then
                            ' Offsets are read by child position, so the 16th and 17th child
                            ' elements of the "pLayout" control entry must stay in that order in
                            ' the template.
                            x = CInt(elem(counter).ChildNodes.Item(15).InnerText)
                            y = CInt(elem(counter).ChildNodes.Item(16).InnerText)
                        End If
                    End If
                Next
            Next
            Dim res As RectangleF = New RectangleF
            res = GetBestPrintableArea(e)
            pwidth = CInt(res.Width)
            pheight = CInt(res.Height)
            Dim PaperX As Integer
            Dim PaperY As Integer

            ' Every mode except "Manual" places the panel against the best printable area. Example
            ' for "TC": pwidth 790 and panel width 600 give PaperX 95. An unrecognised value
            ' leaves the origin at 0,0.
            If QuickAlign = "Manual" Then
                PaperX = Me.pLayout.Left
                PaperY = Me.pLayout.Top
            ElseIf QuickAlign = "TL" Then
                PaperX = 0
                PaperY = 0
            ElseIf QuickAlign = "TC" Then
                PaperY = 0
                PaperX = CInt(pwidth / 2 - Me.pLayout.Width / 2)
            ElseIf QuickAlign = "TR" Then
                PaperY = 0
                PaperX = pwidth - Me.pLayout.Width
            ElseIf QuickAlign = "CL" Then
                PaperY = CInt(pheight / 2 - Me.pLayout.Height / 2)
                PaperX = 0
            ElseIf QuickAlign = "CR" Then
                PaperY = CInt(pheight / 2 - Me.pLayout.Height / 2)
                PaperX = pwidth - Me.pLayout.Width
            ElseIf QuickAlign = "BL" Then
                PaperY = pheight - Me.pLayout.Height
                PaperX = 0
            ElseIf QuickAlign = "BC" Then
                PaperY = pheight - Me.memoryImage.Height
                PaperX = CInt(pwidth / 2 - Me.pLayout.Width / 2)
            ElseIf QuickAlign = "BR" Then
                PaperY = pheight - Me.pLayout.Height
                PaperX = pwidth - Me.pLayout.Width
            End If

            ' The template offset is added after alignment, so it shifts the chosen alignment
            ' rather than replacing it.
            PaperX += x
            PaperY += y

            Dim rectLine As Rectangle = New Rectangle(New Point With {.X = PaperX + lblLine.Left, .Y = PaperY + lblLine.Top}, lblLine.Size)

            ' Label positions in pixels are used directly as print coordinates, which are
            ' hundredths of an inch under the default page unit. Moving a label on the panel moves
            ' it the same number of units on paper.
            If Me.lblACPay.Visible = True Then
                e.Graphics.DrawString(lblACPay.Text, lblACPay.Font, Brushes.Red,
                                     New Point(PaperX + lblACPay.Left, PaperY + lblACPay.Top)) 'Write A/C Pay
            End If
            e.Graphics.DrawString(lblRecipient.Text, lblRecipient.Font, Brushes.Black,
                                  New Point(PaperX + lblRecipient.Left, PaperY + lblRecipient.Top))

            e.Graphics.DrawString(lblAmount.Text, lblAmount.Font, Brushes.Black,
                                  New Point(PaperX + lblAmount.Left, PaperY + lblAmount.Top))

            e.Graphics.DrawString(lblAmountWord1.Text, lblAmountWord1.Font, Brushes.Black,
                                  New Point(PaperX + lblAmountWord1.Left, PaperY + lblAmountWord1.Top))

            e.Graphics.DrawString(lblAmountInWord2.Text, lblAmountInWord2.Font, Brushes.Black,
                                  New Point(PaperX + lblAmountInWord2.Left, PaperY + lblAmountInWord2.Top))

            e.Graphics.DrawString(lblD1.Text, lblD1.Font, Brushes.Black,
                                  New Point(PaperX + lblD1.Left, PaperY + lblD1.Top)) 'Write date DD

            e.Graphics.DrawString(lblD2.Text, lblD2.Font, Brushes.Black,
                                  New Point(PaperX + lblD2.Left, PaperY + lblD2.Top)) 'Write date DD

            e.Graphics.DrawString(lblM1.Text, lblM1.Font, Brushes.Black,
                                  New Point(PaperX + lblM1.Left, PaperY + lblM1.Top)) 'Write date MM

            e.Graphics.DrawString(lblM2.Text, lblM2.Font, Brushes.Black,
                                  New Point(PaperX + lblM2.Left, PaperY + lblM2.Top)) 'Write date MM

            e.Graphics.DrawString(lblY1.Text, lblY1.Font, Brushes.Black,
                                  New Point(PaperX + lblY1.Left, PaperY + lblY1.Top)) 'Write date YY

            e.Graphics.DrawString(lblY2.Text, lblY2.Font, Brushes.Black,
                                  New Point(PaperX + lblY2.Left, PaperY + lblY2.Top)) 'Write date YY

            ' The company and signatory fields depend on the ChequeForm check boxes, not on label
            ' visibility.
            If ShowCompany Then
                e.Graphics.DrawString(lblCompany.Text, lblCompany.Font, Brushes.Black,
                                      New Point(PaperX + lblCompany.Left, PaperY + lblCompany.Top)) 'Write Company Name
            End If

            If ShowAuthSignatory Then
                e.Graphics.DrawString(lblAuthorizedPerson.Text, lblAuthorizedPerson.Font, Brushes.Black,
                                      New Point(PaperX + lblAuthorizedPerson.Left, PaperY + lblAuthorizedPerson.Top)) 'Write Authorised person signatory
            End If
            If lblSeparator1.Visible = True Then
                e.Graphics.DrawString(lblSeparator1.Text, lblSeparator1.Font, Brushes.Black,
                                         New Point(PaperX + lblSeparator1.Left, PaperY + lblSeparator1.Top))
                e.Graphics.DrawString(lblSeparator2.Text, lblSeparator2.Font, Brushes.Black,
                                         New Point(PaperX + lblSeparator2.Left, PaperY + lblSeparator2.Top))
            End If
            If lblM3.Visible = True Then
                e.Graphics.DrawString(lblM3.Text, lblM3.Font, Brushes.Black,
                                    New Point(PaperX + lblM3.Left, PaperY + lblM3.Top)) 'Write Month MM   
            End If
            If fm.Visible = True Then
                Me.CS.Visible = False
                Me.lblM1.Visible = False
                Me.lblM2.Visible = False
                Me.lblM3.Visible = False
                e.Graphics.DrawString(fm.Text, fm.Font, Brushes.Black,
                                    New Point(PaperX + fm.Left, PaperY + fm.Top)) 'Write Month
                e.Graphics.DrawString(CS.Text, CS.Font, Brushes.Black,
                                    New Point(PaperX + CS.Left, PaperY + CS.Top))
            End If
            If lblY3.Visible = True Then
                e.Graphics.DrawString(lblY3.Text, lblY3.Font, Brushes.Black,
                                      New Point(PaperX + lblY3.Left, PaperY + lblY3.Top)) 'Write year YY 
            End If
            If lblY4.Visible = True Then
                e.Graphics.DrawString(lblY4.Text, lblY4.Font, Brushes.Black,
                                      New Point(PaperX + lblY4.Left, PaperY + lblY4.Top)) 'Write year YY
            End If
            If lblDigitalSignature.Visible = True Then
                ' The Using block disposes the original BackgroundImage. Clearing the property
                ' afterwards stops the panel from painting a disposed image, so the signature
                ' prints only once per load.
                Using orig As Image = lblDigitalSignature.BackgroundImage
                    ' The signature is scaled to the label's size, so printed size follows the
                    ' label and not the source image.
                    Using dest As New Bitmap(orig, lblDigitalSignature.Width, lblDigitalSignature.Height)
                        e.Graphics.DrawImage(dest, New Point(PaperX + lblDigitalSignature.Left, PaperY + lblDigitalSignature.Top)) 'Write Digital Signature Image
                    End Using
                End Using
                lblDigitalSignature.BackgroundImage = Nothing
            End If

        Catch ex As Exception
            e.Cancel = True
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub pGrid_Paint(sender As Object, e As PaintEventArgs) Handles pGrid.Paint

    End Sub
End Class
End Namespace
