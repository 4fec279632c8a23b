''' <summary>
''' Data access for AlignmentDetail rows: one per printable control of a bank's cheque layout
''' (BankCode "Default" is the default template). The Modal name FontBold is the column Bold.
''' </summary>
Public Class clsAlignmentDetail
    ''' <summary>
    ''' Returns every control row of one bank's layout; passing "Default" gives the default
    ''' template.
    ''' </summary>
    Public Function SelectByBankCode(ByVal BankCode As String) As DataTable
        Return clsCommand.GetTable("Select BankCode, ControlName, [Left], [Top], Width, Height, FontName, FontSize, Bold, Star, AllCap, ShowGrid, Orientation, DateUpdated, QuickAlign, BgImage from AlignmentDetail where BankCode=?", BankCode)
    End Function

    ''' <summary>
    ''' Returns only the key columns and BgImage, for every bank at once.
    ''' </summary>
    Public Function SelectToExport() As DataTable
        Return clsCommand.GetTable("Select BankCode, ControlName, BgImage from AlignmentDetail")
    End Function

    Public Sub DBInsert(ByVal obj As Modal.clsAlignmentDetails)
        ' Sixteen values bind by position, so the argument list must follow the column list
        ' exactly.
        clsCommand.Execute("Insert into AlignmentDetail(BankCode, ControlName, [Left], [Top], Width, Height, FontName, FontSize, Bold, Star, AllCap, ShowGrid, Orientation, DateUpdated, QuickAlign, BgImage) Values(?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", _
            obj.BankCode, obj.ControlName, obj.Left, obj.Top, obj.Width, obj.Height, obj.FontName, obj.FontSize, obj.FontBold, obj.Star, obj.AllCap, obj.ShowGrid, obj.Orientation, obj.DateUpdated, obj.QuickAlign, obj.BgImage)
    End Sub

    ''' <summary>
    ''' A row is found by BankCode and ControlName together, bound last after the fourteen set
    ''' values. Neither key column is ever changed here, and a pair with no row updates nothing.
    ''' </summary>
    Public Sub DBUpdate(ByVal obj As Modal.clsAlignmentDetails)
        clsCommand.Execute("Update AlignmentDetail set [Left]=?, [Top]=?, Width=?, Height=?, FontName=?, FontSize=?, Bold=?, Star=?, AllCap=?, ShowGrid=?, Orientation=?, DateUpdated=?, QuickAlign=?, BgImage=? where BankCode=? and ControlName=?", _
            obj.Left, obj.Top, obj.Width, obj.Height, obj.FontName, obj.FontSize, obj.FontBold, obj.Star, obj.AllCap, obj.ShowGrid, obj.Orientation, obj.DateUpdated, obj.QuickAlign, obj.BgImage, obj.BankCode, obj.ControlName)
    End Sub
End Class
