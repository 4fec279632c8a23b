''' <summary>
''' Data access for Customer_Payee rows: customers and payees share the table, told apart by Type.
''' </summary>
Public Class clsCustomer_Payee
    Public Function SelectByType(ByVal Type As String) As DataTable
        Return clsCommand.GetTable("Select * from Customer_Payee where Type=?", Type)
    End Function

    ''' <summary>A company's rows are its own and the shared ones (CompID 0).</summary>
    Public Function SelectByTypeComp(ByVal Type As String, ByVal CompID As Integer) As DataTable
        Return clsCommand.GetTable("Select * from Customer_Payee where Type=? and (CompID=? or CompID=0)", Type, CompID)
    End Function

    ''' <summary>Name may come with each ' doubled, as for SQL text (Add Customer); shared rows count as the company's.</summary>
    Public Function SelectByNameComp(ByVal Type As String, ByVal Name As String, ByVal CompID As Integer) As DataTable
        Return clsCommand.GetTable("Select * from Customer_Payee where Type=? and Name=? and (CompID=? or CompID=0)", Type, clsCommand.Plain(Name), CompID)
    End Function

    Public Sub DBInsert(ByVal obj As Modal.clsCustomer_Payee)
        clsCommand.Execute("Insert into Customer_Payee(Name, Type, CompID, Address1, Address2, PhoneNumber, FaxNumber, Email, Country, PostalCode) Values(?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", _
            obj.Name, obj.Type, obj.CompID, obj.Address1, obj.Address2, obj.PhoneNumber, obj.FaxNumber, obj.Email, obj.Country, obj.PostalCode)
    End Sub

    Public Sub DBUpdate(ByVal obj As Modal.clsCustomer_Payee)
        clsCommand.Execute("Update Customer_Payee set Name=?, CompID=?, Address1=?, Address2=?, PhoneNumber=?, FaxNumber=?, Email=?, Country=?, PostalCode=? where ID=?", _
            obj.Name, obj.CompID, obj.Address1, obj.Address2, obj.PhoneNumber, obj.FaxNumber, obj.Email, obj.Country, obj.PostalCode, obj.ID)
    End Sub

    Public Sub DBDelete(ByVal ID As Integer)
        clsCommand.Execute("Delete from Customer_Payee where ID=?", ID)
    End Sub
End Class
