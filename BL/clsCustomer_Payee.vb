''' <summary>
''' Customers (Cust_...) and payees (Payee_...), one table told apart by Type.
''' </summary>
Public Class clsCustomer_Payee
    ''' <summary>
    ''' Customers and payees share this DL object. The Cust_ and Payee_ methods differ only in the
    ''' literal "Customer" or "Payee" passed as the first argument, so those strings must match the
    ''' stored Type values exactly.
    ''' </summary>
    Dim objDL As New DL.clsCustomer_Payee

    Public Function Cust_SelectAll() As DataTable
        Return objDL.SelectByType("Customer")
    End Function

    Public Function Cust_SelectByCompID(ByVal CompID As Integer) As DataTable
        Return objDL.SelectByTypeComp("Customer", CompID)
    End Function

    ''' <summary>
    ''' Name and CompID follow the type string, in that order.
    ''' </summary>
    Public Function Cust_SelectByNameComp(ByVal Name As String, ByVal CompID As Integer) As DataTable
        Return objDL.SelectByNameComp("Customer", Name, CompID)
    End Function

    Public Function Payee_SelectAll() As DataTable
        Return objDL.SelectByType("Payee")
    End Function

    Public Function Payee_SelectByCompID(ByVal CompID As Integer) As DataTable
        Return objDL.SelectByTypeComp("Payee", CompID)
    End Function

    Public Function Payee_SelectByNameComp(ByVal Name As String, ByVal CompID As Integer) As DataTable
        Return objDL.SelectByNameComp("Payee", Name, CompID)
    End Function

    ''' <summary>
    ''' Insert, update and delete take no type argument, so both kinds share them.
    ''' </summary>
    Public Sub DBInsert(ByVal obj As Modal.clsCustomer_Payee)
        objDL.DBInsert(obj)
    End Sub

    Public Sub DBUpdate(ByVal obj As Modal.clsCustomer_Payee)
        objDL.DBUpdate(obj)
    End Sub

    Public Sub DBDelete(ByVal ID As Integer)
        objDL.DBDelete(ID)
    End Sub
End Class
