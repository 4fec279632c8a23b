' The code is a Windows Forms user control for cheque printing. The constructor builds its child
' controls through InitializeComponent, and Dispose releases the designer's component container
' before handing off to the base class. The rest of the class is shared instance state:
' business-layer objects, DataTables, Telerik grid column definitions, and fields for page layout,
' date parts and text measurement. It also imports two Win32 functions, BitBlt and SendMessage,
' for pixel copying and window messaging.
Imports System
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Data
Imports System.Threading
Imports BL
Imports DL
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports System.Management
Imports Modal
Imports Microsoft.Office.Interop
Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Imports Telerik.WinControls.Data
Imports Telerik.WinControls.Layouts
Imports Telerik.WinControls.Themes
Imports System.Drawing
Imports System.Windows.Forms

Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ChequePrinting
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, because the WithEvents labels
    ''' and picture boxes stay Nothing until it creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure MyBase.Dispose still runs if disposing the component container
        ' throws, so the control's own resources are released either way.
        Try
            ' When disposing is False the call comes from the finalizer, and other managed objects
            ' must not be touched. The components container is Nothing when no designer component
            ' needed one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' BitBlt copies a rectangle of pixels from the source device context to the destination one.
    ''' dwRop selects the raster operation that combines them.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("gdi32.dll", EntryPoint:="BitBlt")> _
    Public Shared Function BitBlt(ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Long
    End Function

    ''' <summary>
    ''' SetLastError:=True lets Marshal.GetLastWin32Error read the native failure code right after a
    ''' call. lParam is declared as a 32-bit Integer, so only values that fit in it can be passed.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32", EntryPoint:="SendMessage", CharSet:=System.Runtime.InteropServices.CharSet.Auto, SetLastError:=True)> _
    Public Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As IntPtr, ByVal lParam As Integer) As Integer
    End Function

    Friend WithEvents lblSeparator2 As System.Windows.Forms.Label
    Friend WithEvents lblSeparator1 As System.Windows.Forms.Label
    Friend WithEvents lblY3 As System.Windows.Forms.Label
    Friend WithEvents lblY4 As System.Windows.Forms.Label
    Friend WithEvents lblM3 As System.Windows.Forms.Label
    Friend WithEvents lblDigitalSignature As System.Windows.Forms.PictureBox
    Friend WithEvents picSignature As System.Windows.Forms.PictureBox

    Friend WithEvents CS As System.Windows.Forms.Label
    Friend WithEvents fm As System.Windows.Forms.Label

    ''' <summary>
    ''' Each column object is created once, when the field is initialised, with its header text. The
    ''' two combo-box columns list nothing until they are given a data source.
    ''' </summary>
    Private colDescription As New Telerik.WinControls.UI.GridViewTextBoxColumn("Description")
    Private colACCat As New Telerik.WinControls.UI.GridViewComboBoxColumn("A/C Cat")
    Private colACCode As New Telerik.WinControls.UI.GridViewComboBoxColumn("A/C Code")
    Private colAmount As New Telerik.WinControls.UI.GridViewTextBoxColumn("Amount")
    Private Tax1 As New Telerik.WinControls.UI.GridViewCheckBoxColumn("Tax1")
    Private Tax2 As New Telerik.WinControls.UI.GridViewCheckBoxColumn("Tax2")
    Private Tax3 As New Telerik.WinControls.UI.GridViewCheckBoxColumn("Tax3")
    Private TaxRate1 As New Telerik.WinControls.UI.GridViewTextBoxColumn("TaxRate1")
    Private TaxRate2 As New Telerik.WinControls.UI.GridViewTextBoxColumn("TaxRate2")
    Private TaxRate3 As New Telerik.WinControls.UI.GridViewTextBoxColumn("TaxRate3")
    Private AmountTax As New Telerik.WinControls.UI.GridViewTextBoxColumn("Include Tax Amount")
    ''' <summary>
    ''' summaryRowItem has no New, so it stays Nothing until it is assigned, unlike the two summary
    ''' items below it.
    ''' </summary>
    Private summaryRowItem As Telerik.WinControls.UI.GridViewSummaryRowItem
    Private summaryAmount As New Telerik.WinControls.UI.GridViewSummaryItem
    Private summaryTaxAmount As New Telerik.WinControls.UI.GridViewSummaryItem

    ''' <summary>
    ''' The business-layer objects are created once per control instance and reused for every later
    ''' call.
    ''' </summary>
    Private oBLAlignDetail As New BL.clsAlignmentDetail
    Private oBLPayee As New BL.clsCustomer_Payee
    Private oBLCompany As New BL.clsCompany
    Private oBLAccount As New BL.clsAccount
    Private oBLIssuedCheque As New BL.clsIssuedChq_Voucher
    Private oBLVoucher As New BL.clsVoucherSetup
    Private oBLACCat As New BL.clsACCategory
    Private oBLACCode As New BL.clsACCode
    Private oBLPrinter As New BL.clsDefaultPrinter
    Private oBLChqBook As New BL.clsChequeBook
    Private oBLBank As New BL.clsBank
    Private objwith As New BL.clsWithdrawalType
    Dim oBLAmountFormat As New BL.clsAmountFormat

    Private oPayee As New Modal.clsCustomer_Payee
    Private oIssuedCheque As New Modal.clsIssuedChq_Vou

    ''' <summary>
    ''' Each DataTable starts with no columns or rows, so code that reads one before it is loaded
    ''' finds it empty rather than Nothing.
    ''' </summary>
    Private dtAlignmentDetail As New DataTable
    Private dtPayee As New DataTable
    Private dtCompany As New DataTable
    Private dtAccount As New DataTable
    Private dtIssuedCheque As New DataTable
    Private dtVoucherSetup As New DataTable
    Private dtACCat As New DataTable
    Private dtACCode As New DataTable
    Private dtAcctCurrency As New DataTable
    Private dttempCode As New DataTable
    Private dtPrinter As New DataTable
    Private dtChqBook As New DataTable
    Private dtAmtDetail As New DataTable
    Public BankCode As String
    Public AccountID As Integer
    Private PageOrientation As String
    Private StarPayee As Boolean = False
    Private StarAmountWord As Boolean = False
    Private starAmount As Boolean = False
    Private AllCapAmount As Boolean = False
    Dim strDay As String
    Dim strMonth As String
    Dim strYear As String
    Dim tmpYear As String
    Dim MainUnit As String
    Dim FractionUnit As String
    Dim showBefore As Boolean
    Dim count As Integer = 0
    Dim pLayoutTop As Integer
    Dim pLayoutLeft As Integer
    Dim QuickAlign As String
    Dim PrinterName As String
    Dim showACPayee As Boolean = False
    Dim date_format As String
    Dim fullmonthName As String
    Dim payeeIndex As String
    Dim cpn As String
    Dim dt As New DataTable
    Dim setupimg As Image
    Dim UpdateDate As Date
    ''' <summary>
    ''' The path is worked out once, relative to the application's startup folder, and ends with a
    ''' backslash so a file name can be appended directly.
    ''' </summary>
    Dim filepath As String = System.Windows.Forms.Application.StartupPath & "\Cheque\ChqTemplate\"
    Dim strLongMonth As String
    Dim amountwords As String
    ''' <summary>
    ''' StringSize, LayoutArea, NewStringFormat, intCharactersFitted and intLinesFilled match the
    ''' arguments of the Graphics.MeasureString overload that reports how many characters fitted and
    ''' how many lines were filled within a layout size.
    ''' </summary>
    Private g As Graphics
    Private StringSize As New SizeF
    Dim LayoutArea As New SizeF
    Private NewStringFormat As New StringFormat
    Private intLinesFilled As Integer
    Private intCharactersFitted As Integer
    Dim lastLength As Integer = 0
    Dim objAmtWords As New clsAmountToWords
    Dim objnewAmount As New clsAmountInWords
    Private checkamount As Double
    Dim printAmount As Double
    Dim dtAmountFormat As New DataTable
    Dim NumberFormat As String
    Dim Noofdigit As Integer
    Dim index1 As Integer
    Dim tempString As String
    Dim tempindex As Integer
    Dim tempindex2 As Integer
    Dim tempindex3 As Integer
    Dim tempindex4 As Integer
    Dim dtBank As New DataTable

    Dim objValidate As New clsValidateChq_VouNo
    Dim memoryImage As Bitmap
    Dim img As Image
    Dim pwidth As Integer
    Dim pheight As Integer
    Dim dtChqAdjust As New DataTable
    Dim oBLChq_LRTB As New BL.clsChq_LRTB
    Dim dtSelectByBookID As New DataTable
    Dim dtChqNo As New DataTable
    ''' <summary>
    ''' As an Integer the cheque number keeps no leading zeros, so a printed number such as 000123
    ''' is held as 123 and has to be padded again for display.
    ''' </summary>
    Dim ChequeNo As Integer
    Dim timerforlabels As Integer = 30
End Class
End Namespace
