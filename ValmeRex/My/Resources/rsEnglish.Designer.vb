Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Class rsEnglish

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
        End Sub

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ValmeRex.rsEnglish", GetType(rsEnglish).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend Shared ReadOnly Property AmountTax() As String
            Get
                Return ResourceManager.GetString("AmountTax", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colACCat() As String
            Get
                Return ResourceManager.GetString("colACCat", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colACCode() As String
            Get
                Return ResourceManager.GetString("colACCode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colAccountNo() As String
            Get
                Return ResourceManager.GetString("colAccountNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colAmount() As String
            Get
                Return ResourceManager.GetString("colAmount", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colAmtFormat() As String
            Get
                Return ResourceManager.GetString("colAmtFormat", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colBank() As String
            Get
                Return ResourceManager.GetString("colBank", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colBName() As String
            Get
                Return ResourceManager.GetString("colBName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colChqNo() As String
            Get
                Return ResourceManager.GetString("colChqNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colChqType() As String
            Get
                Return ResourceManager.GetString("colChqType", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colComplete() As String
            Get
                Return ResourceManager.GetString("colComplete", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colCreateBy() As String
            Get
                Return ResourceManager.GetString("colCreateBy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colCustomer() As String
            Get
                Return ResourceManager.GetString("colCustomer", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colDate() As String
            Get
                Return ResourceManager.GetString("colDate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colDepositType() As String
            Get
                Return ResourceManager.GetString("colDepositType", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colDescription() As String
            Get
                Return ResourceManager.GetString("colDescription", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colEndNo() As String
            Get
                Return ResourceManager.GetString("colEndNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colIssuedDate() As String
            Get
                Return ResourceManager.GetString("colIssuedDate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colIssuedID() As String
            Get
                Return ResourceManager.GetString("colIssuedID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colName() As String
            Get
                Return ResourceManager.GetString("colName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colNoofChq() As String
            Get
                Return ResourceManager.GetString("colNoofChq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colOpenBook() As String
            Get
                Return ResourceManager.GetString("colOpenBook", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colPayee() As String
            Get
                Return ResourceManager.GetString("colPayee", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colPrinterChq() As String
            Get
                Return ResourceManager.GetString("colPrinterChq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colPrinterVou() As String
            Get
                Return ResourceManager.GetString("colPrinterVou", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colReconDate() As String
            Get
                Return ResourceManager.GetString("colReconDate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colReplace() As String
            Get
                Return ResourceManager.GetString("colReplace", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colSequence() As String
            Get
                Return ResourceManager.GetString("colSequence", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colSize() As String
            Get
                Return ResourceManager.GetString("colSize", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colStartNo() As String
            Get
                Return ResourceManager.GetString("colStartNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colStatus() As String
            Get
                Return ResourceManager.GetString("colStatus", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colVoucherNo() As String
            Get
                Return ResourceManager.GetString("colVoucherNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property colWithdwlType() As String
            Get
                Return ResourceManager.GetString("colWithdwlType", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lblAddUser() As String
            Get
                Return ResourceManager.GetString("lblAddUser", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lblAdvSearch() As String
            Get
                Return ResourceManager.GetString("lblAdvSearch", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lblAlign() As String
            Get
                Return ResourceManager.GetString("lblAlign", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lblBackupDB() As String
            Get
                Return ResourceManager.GetString("lblBackupDB", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lblBank() As String
            Get
                Return ResourceManager.GetString("lblBank", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lblBankBal() As String
            Get
                Return ResourceManager.GetString("lblBankBal", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lblBatch() As String
            Get
                Return ResourceManager.GetString("lblBatch", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lblBuy() As String
            Get
                Return ResourceManager.GetString("lblBuy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lblCancelCheque() As String
            Get
                Return ResourceManager.GetString("lblCancelCheque", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lblCancelVoucher() As String
            Get
                Return ResourceManager.GetString("lblCancelVoucher", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lblCompany() As String
            Get
                Return ResourceManager.GetString("lblCompany", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lblCust() As String
            Get
                Return ResourceManager.GetString("lblCust", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lblDeposit() As String
            Get
                Return ResourceManager.GetString("lblDeposit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lblEditDeposit() As String
            Get
                Return ResourceManager.GetString("lblEditDeposit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lblEditUser() As String
            Get
                Return ResourceManager.GetString("lblEditUser", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lblManual() As String
            Get
                Return ResourceManager.GetString("lblManual", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lblPayee() As String
            Get
                Return ResourceManager.GetString("lblPayee", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lblPrinter() As String
            Get
                Return ResourceManager.GetString("lblPrinter", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lblRecon() As String
            Get
                Return ResourceManager.GetString("lblRecon", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lblReg() As String
            Get
                Return ResourceManager.GetString("lblReg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lblSupport() As String
            Get
                Return ResourceManager.GetString("lblSupport", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lblSupportticket() As String
            Get
                Return ResourceManager.GetString("lblSupportticket", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lblVoucher() As String
            Get
                Return ResourceManager.GetString("lblVoucher", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lblWithdrawal() As String
            Get
                Return ResourceManager.GetString("lblWithdrawal", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
