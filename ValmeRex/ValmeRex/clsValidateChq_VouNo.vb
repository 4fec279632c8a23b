Imports BL
Imports System.Data

Namespace ValmeRex
Public Class clsValidateChq_VouNo
    Dim oBLIssued As New clsIssuedChq_Voucher
    Dim oBLCompany As New clsCompany
    Dim dtIssuedChq As New DataTable
    Dim dtIssuedVou As New DataTable

    ''' <summary>
    ''' True when the cheque number is already issued for this account and cheque book; any
    ''' exception makes it return True, so the number is treated as issued.
    ''' </summary>
    Public Function Check_ChqNo(ByVal cheqno As Integer, ByVal acctid As Integer, ByVal chqbookid As Integer) As Boolean
        Try
            Dim boolExists As Boolean = False
            dtIssuedChq.Clear()
            dtIssuedChq = oBLIssued.BI_SelectbyAcctID(acctid, chqbookid)
            For i = 0 To dtIssuedChq.Rows.Count - 1
                If dtIssuedChq.Rows(i)("ChequeNumber") = cheqno Then
                    boolExists = True
                End If
            Next
            Return boolExists
        Catch ex As Exception
            Return True
        End Try

    End Function

    ''' <summary>
    ''' Returns True on any exception, including a company id with no row.
    ''' </summary>
    Public Function Check_VouNo(ByVal vouno As Integer, ByVal compid As Integer, ByVal year As Integer) As Boolean
        Try
            Dim boolExists As Boolean = False
            dtIssuedVou.Clear()
            dtIssuedVou = oBLIssued.SelectbyCompID(compid)
            Dim dtCompany As New DataTable
            dtCompany = oBLCompany.SelectByID(compid)
            ' When the company renews voucher numbering, a number counts as used only within the
            ' same ReceiptYear; otherwise it counts across all years.
            If dtCompany.Rows(0)("RenewVoucherRpt").ToString = "True" Then
                For i = 0 To dtIssuedVou.Rows.Count - 1
                    If dtIssuedVou.Rows(i)("VoucherNo") = vouno And dtIssuedVou.Rows(i)("ReceiptYear") = year Then
                        boolExists = True
                    End If
                Next
            Else
                For i = 0 To dtIssuedVou.Rows.Count - 1
                    If dtIssuedVou.Rows(i)("VoucherNo") = vouno Then
                        boolExists = True
                    End If
                Next
            End If
            
            Return boolExists
        Catch ex As Exception
            Return True
        End Try

    End Function

End Class
End Namespace
