Imports Xunit

' Payees and customers (Customer_Payee rows of Type "Payee" or "Customer").
<Collection("Database")>
Public Class PayeeTests
    Inherits DatabaseTest

    Private ReadOnly oBL As New BL.clsCustomer_Payee

    Private Function Rows(strType As String) As DataRow()
        Return If(strType = "Customer", oBL.Cust_SelectAll, oBL.Payee_SelectAll).Rows.Cast(Of DataRow).ToArray()
    End Function

    <Fact>
    Public Sub UpdateAndDeleteTouchOnlyTheirOwnRow()
        ' "Alpha" exists both as a payee and as a customer of company 1, so update and delete must
        ' pick the row by ID, not by name.
        Dim intAlpha As Integer = NewPayee(1, "Alpha", "Payee")
        NewPayee(1, "Beta", "Payee")
        NewPayee(1, "Alpha", "Customer")

        ' The update moves the payee to CompID 0 and keeps its Type "Payee", while the customer
        ' named "Alpha" is left unchanged.
        oBL.DBUpdate(New Modal.clsCustomer_Payee With {.ID = intAlpha, .Name = "Alpha Ltd", .CompID = 0, .Email = "info@alpha.com", .Country = "Canada"})
        Dim dt As DataTable = oBL.Payee_SelectByNameComp("Alpha Ltd", 0)
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("Payee", dt.Rows(0)("Type"))
        Assert.Equal("info@alpha.com", dt.Rows(0)("Email"))
        Assert.Equal("Alpha", oBL.Cust_SelectByCompID(1).Rows(0)("Name"))

        ' Deleting by ID removes only that payee, and "Beta" and the customer remain.
        oBL.DBDelete(intAlpha)
        Assert.Equal({"Beta"}, Rows("Payee").Select(Function(r) r("Name").ToString).ToArray())
        Assert.Equal("Alpha", Rows("Customer").Single()("Name"))
    End Sub
End Class
