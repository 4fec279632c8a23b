''' <summary>
''' Deposits, their receipts and their reconciliation.
''' </summary>
Public Class clsDepositDetail
    ''' <summary>
    ''' Every method passes its arguments straight to this DL object in the same order; nothing is
    ''' checked or changed here.
    ''' </summary>
    Dim objDL As New DL.clsDepositDetail

    Public Sub DBInsert(ByVal obj As Modal.clsDepositDetail)
        objDL.DBInsert(obj)
    End Sub

    Public Sub DBUpdate(ByVal obj As Modal.clsDepositDetail)
        objDL.DBUpdate(obj)
    End Sub

    ''' <summary>
    ''' Takes the same deposit object as DBInsert and DBUpdate; DL decides which fields mark it
    ''' reconciled.
    ''' </summary>
    Public Sub DepositRecon(ByVal obj As Modal.clsDepositDetail)
        objDL.DepositRecon(obj)
    End Sub

    ''' <summary>
    ''' Year comes before CompID, and the Integer result comes from DL unchanged.
    ''' </summary>
    Public Function GetReceiptNoByCompYear(ByVal Year As Integer, ByVal CompID As Integer) As Integer
        Return objDL.GetReceiptNoByCompYear(Year, CompID)
    End Function

    Public Function SelectAll() As DataTable
        Return objDL.SelectAll()
    End Function

    Public Function SelectDepositReceipt(ByVal DepositID As Integer) As DataTable
        Return objDL.SelectDepositReceipt(DepositID)
    End Function

    ''' <summary>
    ''' FromDate and ToDate precede CompID here and in SelectByCompDate; SelectForRecon filters by
    ''' AccountID instead.
    ''' </summary>
    Public Function SelectDepositReceiptByDate(ByVal FromDate As Date, ByVal ToDate As Date, ByVal CompID As Integer) As DataTable
        Return objDL.SelectDepositReceiptByDate(FromDate, ToDate, CompID)
    End Function

    Public Function SelectByCompDate(ByVal FromDate As Date, ByVal ToDate As Date, ByVal CompID As Integer) As DataTable
        Return objDL.SelectByCompDate(FromDate, ToDate, CompID)
    End Function

    ''' <summary>
    ''' Condition is a raw string handed to DL as is.
    ''' </summary>
    Public Function SelectDepositbyCondition(ByVal Condition As String) As DataTable
        Return objDL.SelectDepositbyCondition(Condition)
    End Function

    ''' <summary>
    ''' OrderBy is also a raw string, passed through unchanged.
    ''' </summary>
    Public Function SelectForRecon(ByVal FromDate As Date, ByVal ToDate As Date, ByVal AccountID As Integer, ByVal OrderBy As String) As DataTable
        Return objDL.SelectForRecon(FromDate, ToDate, AccountID, OrderBy)
    End Function
End Class
