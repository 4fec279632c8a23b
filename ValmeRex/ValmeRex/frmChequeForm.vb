' Designer-side half of the cheque form user control: it disposes the designer component
' container, declares the form's fields and calls InitializeComponent from the constructor. Most
' fields are created at construction, so they are not Nothing from the start. These include
' business-layer objects, empty data tables and a large set of CreateBlocks instances. Images,
' file paths and flags start unset or False until other members of the class assign them.
Imports BL
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports System.Drawing.Imaging
Imports System.Drawing
Imports System
Imports System.Data
Imports BL.CommonClass
Imports System.Runtime.InteropServices

Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChequeForm
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base UserControl dispose still runs even if disposing the
        ' component container throws.
        Try
            ' Components are released only on an explicit Dispose call; when disposing is False,
            ' as on the finalizer path, managed objects are left alone.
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
    ''' WithEvents lets Handles clauses attach to these controls whenever the field is assigned.
    ''' </summary>
    Friend WithEvents ckbcentsinnumber As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents rdoDateFormat4 As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents fm As System.Windows.Forms.Label
    Friend WithEvents CS As System.Windows.Forms.Label

    Dim oBLbank As New clsBank
    Dim dtBank As New DataTable
    Dim dtformate As New clsAmountFormat
    Dim dtAccount As New DataTable
    Dim oBLAccount As New clsAccount
    Public dateformat As String

    Dim ImagePath As String

    Dim dtAlignmentDetail As New DataTable
    Dim oBLAlignDetail As New clsAlignmentDetail
    Dim oAlignDetail As New Modal.clsAlignmentDetails
    Dim strimg As String

    Dim AmtWordStar As Boolean = False
    Dim AmtWordCap As Boolean = False

    Private bgImage As Image
    Private setupImage As Image

    Dim tplChq_Left As Integer
    Dim tplChq_Top As Integer

    Dim pTop As Integer = 0
    Dim pBottom As Integer = 0
    Dim pLeft As Integer = 0
    Dim pRight As Integer = 0

    Dim Chq_Top As Integer = 0
    Dim Chq_Left As Integer = 0

    Dim digitalsignature As Image
    Dim ds_filepath As String

    Dim dtExport As New DataTable
    Dim dtBankCode As New DataTable
    Dim dtAll As New DataTable
    Dim drbankcode As DataRow
    Dim dsExport As New DataSet
    Dim dsImport As New DataSet

    ''' <summary>
    ''' Both paths end in a backslash, so a file name can be appended directly; the two start out
    ''' identical.
    ''' </summary>
    Dim xmlfilepath As String = Application.StartupPath & "\Cheque\ChqTemplate\"
    Dim filepath As String = Application.StartupPath & "\Cheque\ChqTemplate\"

    ''' <summary>
    ''' With As New on a multi-name Dim, every listed name gets its own separate CreateBlocks
    ''' instance rather than one shared object.
    ''' </summary>
    Dim brec1, brec2, brec3, brec4, bamt1, bamt2, bamt3, bamt4 As New CreateBlocks
    Dim bword11, bword12, bword13, bword14, bword21, bword22, bword23, bword24, bD11, bD12, bD13, bD14, fm11, fm12, fm13, fm14, cs11, cs12, cs13, cs14 As New CreateBlocks
    Dim bD21, bD22, bD23, bD24, bM11, bM12, bM13, bM14, bM21, bM22, bM23, bM24, bY11, bY12, bY13, bY14, bY21, bY22, bY23, bY24 As New CreateBlocks
    Dim bACPay1, bACPay2, bACPay3, bACPay4, bCompany1, bCompany2, bCompany3, bCompany4, bAuthorized1, bAuthorized2, bAuthorized3, bAuthorized4 As New CreateBlocks
    Dim bpLayout1, bpLayout2, bpLayout3, bpLayout4, bLine1, bLine2, bLine3, bLine4, bSepara11, bSepara12, bSepara13, bSepara14, bSepara21, bSepara22, bSepara23, bSepara24 As New CreateBlocks
    Dim bM3_1, bM3_2, bM3_3, bM3_4, bY3_1, bY3_2, bY3_3, bY3_4, bY4_1, bY4_2, bY4_3, bY4_4, bSign_1, bSign_2, bSign_3, bSign_4 As New CreateBlocks
    Dim Selectedlist As New List(Of Control)
    Dim point1 As Point = New Point()
    Dim cr As New ControlResize
    Dim isMultipleSelect As Boolean = False
    Dim addcontrolresize As New List(Of ControlResize)
    Dim obj As New ControlPickBox()
    Dim count As Integer = 0
    Dim origin1 As String
    Dim origin2 As String

    Dim oBLChq_LRTB As New clsChq_LRTB
    Dim objChq_LRTB As New Modal.clsChq_LRTB
    Dim dtChq_LRTB As New DataTable

    Dim bankcodePrinting As String = ""

    Dim dvAccount As New DataTable
    Dim dvnumberfromate As New DataTable
    ''' <summary>
    ''' These flags have no explicit initializer and so start as False.
    ''' </summary>
    Dim isImageChange As Boolean
    Dim isSignatureChange As Boolean
    Public QuickAlign As String

    ''' <summary>
    ''' The field initializers above run before this body, so the objects they create already exist
    ''' when InitializeComponent builds the controls.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

End Class
End Namespace
