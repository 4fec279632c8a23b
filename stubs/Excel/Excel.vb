' Stand-in for Microsoft.Office.Interop.Excel (Excel over COM, which this machine does not have).
' It holds only the members the export routines call (Export.ExportToExcel and the private
' ExportToExcel of frmEditCheque, frmACCode and frmWithdrawalType) and writes a real .xls
' (BIFF8) through NPOI, whose first sheet is named Sheet1.
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel

Namespace Microsoft.Office.Interop.Excel

    Public Class Application
        Private ReadOnly m_workbooks As New Workbooks(Me)
        Friend m_activeWorkbook As Workbook

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return m_workbooks
            End Get
        End Property

        ''' <summary>The cells of the active sheet of the active workbook.</summary>
        Public ReadOnly Property Cells As Range
            Get
                Return m_activeWorkbook.ActiveSheet.Cells
            End Get
        End Property

        Public Property DisplayAlerts As Boolean = True

        Public Sub Quit()
            m_activeWorkbook = Nothing
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Private ReadOnly m_app As Application

        Friend Sub New(app As Application)
            m_app = app
        End Sub

        ''' <summary>A new workbook with one sheet, Sheet1, which becomes the active workbook.</summary>
        Public Function Add() As Workbook
            m_app.m_activeWorkbook = New Workbook()
            Return m_app.m_activeWorkbook
        End Function
    End Class

    Public Class Workbook
        Friend ReadOnly m_book As New HSSFWorkbook()
        Private ReadOnly m_sheet As Worksheet

        Friend Sub New()
            m_sheet = New Worksheet(m_book.CreateSheet("Sheet1"))
        End Sub

        Public ReadOnly Property ActiveSheet As Object
            Get
                Return m_sheet
            End Get
        End Property

        Public Sub SaveAs(Filename As Object)
            Using fs As New System.IO.FileStream(CStr(Filename), System.IO.FileMode.Create, System.IO.FileAccess.Write)
                m_book.Write(fs)
            End Using
        End Sub

        Public Sub Close(Optional SaveChanges As Object = Nothing)
            m_book.Close()
        End Sub
    End Class

    Public Class Worksheet
        Friend ReadOnly m_sheet As ISheet

        Friend Sub New(sheet As ISheet)
            m_sheet = sheet
        End Sub

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me)
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return New Range(Me)
            End Get
        End Property
    End Class

    ''' <summary>All cells (or all columns) of a sheet.</summary>
    Public Class Range
        Private ReadOnly m_ws As Worksheet

        Friend Sub New(ws As Worksheet)
            m_ws = ws
        End Sub

        ''' <summary>The cell at a 1-based row and column. Dates are written as date cells, numbers
        ''' as numbers, Nothing/DBNull leaves the cell empty, anything else as text.</summary>
        Default Public WriteOnly Property Item(RowIndex As Object, ColumnIndex As Object) As Object
            Set(value As Object)
                Dim sheet As ISheet = m_ws.m_sheet
                Dim r As IRow = If(sheet.GetRow(CInt(RowIndex) - 1), sheet.CreateRow(CInt(RowIndex) - 1))
                Dim cell As ICell = r.CreateCell(CInt(ColumnIndex) - 1)
                If value Is Nothing OrElse TypeOf value Is DBNull Then
                    Return
                ElseIf TypeOf value Is Date Then
                    Dim style As ICellStyle = sheet.Workbook.CreateCellStyle()
                    style.DataFormat = sheet.Workbook.CreateDataFormat().GetFormat("dd-mmm-yyyy")
                    cell.SetCellValue(CDate(value))
                    cell.CellStyle = style
                ElseIf TypeOf value Is Boolean Then
                    cell.SetCellValue(CBool(value))
                ElseIf TypeOf value Is Byte OrElse TypeOf value Is Short OrElse TypeOf value Is Integer OrElse
                       TypeOf value Is Long OrElse TypeOf value Is Single OrElse TypeOf value Is Double OrElse
                       TypeOf value Is Decimal Then
                    cell.SetCellValue(CDbl(value))
                Else
                    cell.SetCellValue(value.ToString())
                End If
            End Set
        End Property

        ''' <summary>Fits the width of every used column to its contents.</summary>
        Public Sub AutoFit()
            Dim sheet As ISheet = m_ws.m_sheet
            Dim last As Integer = -1
            For i As Integer = sheet.FirstRowNum To sheet.LastRowNum
                Dim r As IRow = sheet.GetRow(i)
                If r IsNot Nothing Then last = Math.Max(last, r.LastCellNum - 1)
            Next
            For c As Integer = 0 To last
                sheet.AutoSizeColumn(c)
            Next
        End Sub
    End Class
End Namespace
