' Shows a copy of the cheque layout from the ChequeForm designer and prints it. On load, the panel
' and each label take their position, text and font from the designer. On Print, the panel's
' background image is dropped and the panel is captured to an in-memory bitmap. The page size is
' stored in pwidth and pheight according to the designer's landscape option, and the document goes
' to a printer read from the printer settings table or chosen in a dialog. The print handler
' places the bitmap by the designer's QuickAlign code and closes this form, so btnPrint_Click must
' run before PrintPage fires.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports BL
Imports System.Globalization
Imports System.ComponentModel

Namespace GUI
Public Class frmImportCheque
    Private Enum EDrawingOptions
        PRF_CHECKVISIBLE = 1
        PRF_NONCLIENT = 2
        PRF_CLIENT = 4
        PRF_ERASEBKGND = 8
        PRF_CHILDREN = 16
        PRF_OWNED = 32
    End Enum
    ''' <summary>
    ''' Copies a pixel rectangle between device contexts; CaptureScreen uses it to read the panel's
    ''' on-screen pixels into a bitmap.
    ''' </summary>
    <DllImport("gdi32.dll")> _
    Public Shared Function BitBlt(ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Long
    End Function
    <DllImport("user32", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Public Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal Msg As Int32, ByVal wParam As IntPtr, ByVal lParam As Int32) As Integer
    End Function
    Dim objChq As New ChequeForm
    Dim oBLPrinter As New clsDefaultPrinter
    Dim dtPrinter As New DataTable
    ''' <summary>
    ''' Holds either an installed printer name or the literal "Prompt for Printer", as read by
    ''' set_Printer.
    ''' </summary>
    Dim PrinterName As String
    ''' <summary>
    ''' Holds the latest panel capture, which each print replaces and the PrintPage handler draws.
    ''' </summary>
    Private memoryImage As Bitmap
    Dim img As Image
    ''' <summary>
    ''' Holds the page width and height as seen in the chosen orientation; btnPrint_Click sets them
    ''' before printing and PrintPage only reads them.
    ''' </summary>
    Dim pwidth, pheight As Int32
    ''' <summary>
    ''' Every field is copied from the ChequeForm default instance, so the preview shows whatever
    ''' the designer currently holds. Any exception is swallowed, leaving the remaining fields at
    ''' their resource defaults; a language that fails to apply leaves the designer's.
    ''' </summary>
    Private Sub frmImportCheque_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Try
                ' Resources are applied first so that the layout values copied below, not the
                ' resource defaults, end up on the controls; an unknown culture name makes New
                ' CultureInfo throw, and that is ignored here.
                ChangeLanguage(SubMain.App_Language)
            Catch ex As Exception
            End Try

            pLayout.Left = ChequeForm.pLayout.Left
            pLayout.Top = ChequeForm.pLayout.Top
            pLayout.Width = ChequeForm.pLayout.Width
            pLayout.Height = ChequeForm.pLayout.Height
            pLayout.BackgroundImage = ChequeForm.pLayout.BackgroundImage
            ' None draws the image unscaled from the panel's top-left corner.
            pLayout.BackgroundImageLayout = ImageLayout.None

            lblRecipient.Left = ChequeForm.lblRecipient.Left
            lblRecipient.Top = ChequeForm.lblRecipient.Top
            lblRecipient.Text = ChequeForm.lblRecipient.Text
            lblRecipient.Font = ChequeForm.lblRecipient.Font

            lblAmount.Left = ChequeForm.lblAmount.Left
            lblAmount.Top = ChequeForm.lblAmount.Top
            lblAmount.Text = ChequeForm.lblAmount.Text
            lblAmount.Font = ChequeForm.lblAmount.Font

            lblAmountWord1.Left = ChequeForm.lblAmountWord1.Left
            lblAmountWord1.Top = ChequeForm.lblAmountWord1.Top
            lblAmountWord1.Text = ChequeForm.lblAmountWord1.Text
            lblAmountWord1.Font = ChequeForm.lblAmountWord1.Font

            lblAmountInWord2.Left = ChequeForm.lblAmountWord2.Left
            lblAmountInWord2.Top = ChequeForm.lblAmountWord2.Top
            lblAmountInWord2.Text = ChequeForm.lblAmountWord2.Text
            lblAmountInWord2.Font = ChequeForm.lblAmountWord2.Font

            lblD1.Left = ChequeForm.lblD1.Left
            lblD1.Top = ChequeForm.lblD1.Top
            lblD1.Text = ChequeForm.lblD1.Text
            lblD1.Font = ChequeForm.lblD1.Font

            lblD2.Left = ChequeForm.lblD2.Left
            lblD2.Top = ChequeForm.lblD2.Top
            lblD2.Text = ChequeForm.lblD2.Text
            lblD2.Font = ChequeForm.lblD2.Font

            lblM1.Left = ChequeForm.lblM1.Left
            lblM1.Top = ChequeForm.lblM1.Top
            lblM1.Text = ChequeForm.lblM1.Text
            lblM1.Font = ChequeForm.lblM1.Font

            lblM2.Left = ChequeForm.lblM2.Left
            lblM2.Top = ChequeForm.lblM2.Top
            lblM2.Text = ChequeForm.lblM2.Text
            lblM2.Font = ChequeForm.lblM2.Font

            lblY1.Left = ChequeForm.lblY1.Left
            lblY1.Top = ChequeForm.lblY1.Top
            lblY1.Text = ChequeForm.lblY1.Text
            lblY1.Font = ChequeForm.lblY1.Font

            lblY2.Left = ChequeForm.lblY2.Left
            lblY2.Top = ChequeForm.lblY2.Top
            lblY2.Text = ChequeForm.lblY2.Text
            lblY2.Font = ChequeForm.lblY2.Font

            lblCompany.Left = ChequeForm.lblCompany.Left
            lblCompany.Top = ChequeForm.lblCompany.Top
            lblCompany.Text = ChequeForm.lblCompany.Text
            lblCompany.Font = ChequeForm.lblCompany.Font

            lblAuthorizedPerson.Left = ChequeForm.lblAuthorizedPerson.Left
            lblAuthorizedPerson.Top = ChequeForm.lblAuthorizedPerson.Top
            lblAuthorizedPerson.Text = ChequeForm.lblAuthorizedPerson.Text
            lblAuthorizedPerson.Font = ChequeForm.lblAuthorizedPerson.Font

            lblACPay.Left = ChequeForm.lblACPay.Left
            lblACPay.Top = ChequeForm.lblACPay.Top
            lblACPay.Text = ChequeForm.lblACPay.Text
            lblACPay.Font = ChequeForm.lblACPay.Font

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Applies the culture's resources to the form itself, then to each top-level control, and for
    ''' Panel or RadPanel containers to their direct children first; controls nested deeper get no
    ''' resources. The language is stored in SubMain.Language before the culture is built, so it is
    ''' recorded even when the name is rejected.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As String)
        SubMain.Language = lang
        Dim res_man As ComponentResourceManager  ' declare Resource manager to access to specific cultureinfo
        Dim cul As CultureInfo = New CultureInfo(lang)
        res_man = New ComponentResourceManager(Me.GetType())
        res_man.ApplyResources(Me, "$this", cul)
        For Each ctl As Control In Me.Controls
            If TypeOf ctl Is Panel Or TypeOf ctl Is Telerik.WinControls.UI.RadPanel Then
                For Each oControl As Control In ctl.Controls
                    res_man.ApplyResources(oControl, oControl.Name, cul)
                Next
            End If
            res_man.ApplyResources(ctl, ctl.Name, cul)
        Next
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub CaptureScreen()
        ' Create the Graphics instance.
        Dim myGraphics As Graphics = pLayout.CreateGraphics()
        ' Create a memory bitmap.
        Dim s As Size = pLayout.Size
        ' Each print makes a new capture, so the previous bitmap is freed first.
        If memoryImage IsNot Nothing Then memoryImage.Dispose()
        ' Passing the panel's Graphics gives the bitmap the screen's resolution, which the last
        ' step of this method overrides.
        memoryImage = New Bitmap(s.Width, s.Height, myGraphics)
        ' Create a graphics instance based on the memorybitmap.
        Dim memoryGraphics As Graphics = Graphics.FromImage(memoryImage)
        ' Get the device context  for both graphics instance.
        Dim dc1 As IntPtr = myGraphics.GetHdc()
        Dim dc2 As IntPtr = memoryGraphics.GetHdc()
        ' Call the BitBlt GDI function to copy the bitmap from our form into 
        ' the memory bitmap.
        BitBlt(dc2, 0, 0, pLayout.ClientRectangle.Width, pLayout.ClientRectangle.Height, dc1, 0, 0, CopyPixelOperation.SourceCopy)
        ' Release the GDI device context 
        myGraphics.ReleaseHdc(dc1)
        ' Neither Graphics may be used while its HDC is held, so both are released before they are
        ' disposed.
        memoryGraphics.ReleaseHdc(dc2)
        memoryGraphics.Dispose()
        myGraphics.Dispose()
        ' Setting the resolution of the image.
        memoryImage.SetResolution(100.0F, 100.0F)
    End Sub

    Private Sub set_Printer()
        dtPrinter.Clear()
        dtPrinter = oBLPrinter.SelectAll
        ' Only the first row's ChqPrinter column is read, so the table must hold at least one row.
        PrinterName = dtPrinter.Rows(0).Item("ChqPrinter")

    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Call set_Printer()
        ' With the background removed, only the labels appear in the capture.
        Me.pLayout.BackgroundImage = Nothing

        ' Refresh repaints the panel at once, so the capture taken next no longer shows the
        ' background.
        Me.pLayout.Refresh()
        Me.pLayout.Invalidate()

        CaptureScreen()

        ' In landscape the paper's height becomes the page width; for example, an 850 by 1100
        ' paper size gives pwidth 1100 and pheight 850.
        If (ChequeForm.rdoLandscape.IsChecked) Then
            PrintDocument1.DefaultPageSettings.Landscape = True
            pwidth = PrintDocument1.DefaultPageSettings.PaperSize.Height
            pheight = PrintDocument1.DefaultPageSettings.PaperSize.Width

        Else
            PrintDocument1.DefaultPageSettings.Landscape = False

            pwidth = PrintDocument1.DefaultPageSettings.PaperSize.Width
            pheight = PrintDocument1.DefaultPageSettings.PaperSize.Height

        End If

        ' The stored value "Prompt for Printer" lets the user pick the printer; cancelling the
        ' dialog prints nothing and leaves the form open.
        If PrinterName = "Prompt for Printer" Then
            If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                PrintDocument1.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
                PrintDocument1.Print()
            End If

        Else
            ' Any other stored value is used directly as the printer name.
            PrintDocument1.PrinterSettings.PrinterName = PrinterName

            PrintDocument1.Print()
        End If

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' Both start at 0, so a QuickAlign code matching no branch prints at the page's top-left
        ' corner.
        Dim pleft, ptop As Int32

        If ChequeForm.QuickAlign = "Manual" Then
            ' Manual reuses the panel's own position on this form as the page offset.
            pleft = pLayout.Left
            ptop = pLayout.Top

        ElseIf ChequeForm.QuickAlign = "TL" Then
            pleft = 0
            ptop = 0

        ElseIf ChequeForm.QuickAlign = "TC" Then
            ptop = 0
            ' The division yields a Double that is rounded to even on assignment; for example,
            ' pwidth 850 and a width of 701 give 425 - 350.5 = 74.5, stored as 74.
            pleft = (pwidth / 2) - (pLayout.Width / 2)

        ElseIf ChequeForm.QuickAlign = "TR" Then
            ptop = 0
            pleft = pwidth - pLayout.Width

        ElseIf ChequeForm.QuickAlign = "CL" Then
            ptop = (pheight / 2) - (pLayout.Height / 2)
            pleft = 0

        ElseIf ChequeForm.QuickAlign = "CR" Then
            ptop = (pheight / 2) - (pLayout.Height / 2)
            pleft = pwidth - pLayout.Width

        ElseIf ChequeForm.QuickAlign = "BL" Then
            ptop = pheight - pLayout.Height
            pleft = 0

        ElseIf ChequeForm.QuickAlign = "BC" Then
            ptop = pheight - pLayout.Height
            pleft = (pwidth / 2) - (pLayout.Width / 2)

        ElseIf ChequeForm.QuickAlign = "BR" Then

            ' Bottom-right is raised by a further 50 units; for example, pheight 1100 and a height
            ' of 300 give ptop 750.
            ptop = pheight - pLayout.Height - 50
            pleft = pwidth - pLayout.Width
        End If

        ' DrawImage at a point sizes the image from its resolution, so at the 100 DPI set in
        ' CaptureScreen each pixel spans one hundredth of an inch, the default printer page unit
        ' that the offsets use.
        e.Graphics.DrawImage(memoryImage, pleft, ptop)
        ' Closing here ends the form after the first page; HasMorePages stays False, so the job
        ' has a single page.
        btnClose_Click(sender, e)
    End Sub

End Class
End Namespace
