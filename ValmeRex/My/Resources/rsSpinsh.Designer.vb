Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Class rsSpinsh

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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ValmeRex.rsSpinsh", GetType(rsSpinsh).Assembly)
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

        Friend Shared ReadOnly Property lblAddUser() As String
            Get
                Return ResourceManager.GetString("lblAddUser", resourceCulture)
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

        Friend Shared ReadOnly Property lblRecon() As String
            Get
                Return ResourceManager.GetString("lblRecon", resourceCulture)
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

        Friend Shared ReadOnly Property menuAddDeptDetmenuAddDeptDetail() As String
            Get
                Return ResourceManager.GetString("menuAddDeptDetmenuAddDeptDetail", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
