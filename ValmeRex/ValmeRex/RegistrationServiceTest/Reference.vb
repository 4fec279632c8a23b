' Client class for a SOAP registration service. It sends activation, OEM activation and
' uninstall-and-register requests and returns the service's reply as a DataSet or a Boolean. Each
' operation has a blocking method that calls Invoke and casts the first result. Each also has two
' Async overloads that call InvokeAsync with a cached callback. That callback wraps the outcome in
' an operation-specific event-args object and raises the matching Completed event. The Url and
' UseDefaultCredentials properties share one flag, so default credentials switched on for a local
' endpoint are dropped when the URL moves away, unless the caller chose them.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ValmeRex.RegistrationServiceTest
    
    ''' <summary>
    ''' The binding attribute ties the proxy to the service's SOAP binding. The attributes on each
    ''' operation below supply its SOAP action and message namespaces.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/")>  _
    Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Holds the header object that the SoapHeader attributes on all three operations serialize
        ''' into each request. Whatever instance the caller last assigned goes out with every call.
        ''' </summary>
        Private authHeaderValueField As AuthHeader
        
        ''' <summary>
        ''' These callback fields are created by the first Async call of their operation and reused
        ''' afterwards. Repeated calls therefore share one delegate instead of building a new one
        ''' each time.
        ''' </summary>
        Private ActivationProcessOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActivationProcessforOEMOperationCompleted As System.Threading.SendOrPostCallback
        
        Private uninstallAndRegisterOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the credential mode counts as chosen, either through the UseDefaultCredentials
        ''' setter or because the starting URL was not local. While it is False, the Url setter may
        ''' switch default credentials off again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Goes through the shadowed Url setter. The base URL is not yet a local address, so
            ' the credential check in that setter leaves credentials alone on this first
            ' assignment.
            Me.Url = Global.My.MySettings.Default.Platinum_ChequeStream_RegistrationServiceTest_Service1
            ' For a localhost endpoint on port 1024 or above, default credentials are turned on.
            ' The UseDefaultCredentials setter marks the mode explicit, so the flag must be reset
            ' afterwards. Otherwise a later move to a remote URL would keep sending the
            ' credentials.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Any other starting URL counts as an explicit choice, so later URL changes never
                ' alter the credential setting.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Property AuthHeaderValue() As AuthHeader
            Get
                Return Me.authHeaderValueField
            End Get
            Set
                Me.authHeaderValueField = value
            End Set
        End Property
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Turns default credentials off only when three things hold: the old URL is local,
                ' the mode was not chosen explicitly, and the new URL is not local. Example:
                ' moving from localhost on port 8080 to a remote host drops them. Moving to
                ' localhost on port 9000 keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' The base URL is replaced only after the check, because the check has to see the
                ' old value.
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Any assignment, even of the current value, marks the mode explicit, so the Url
                ' setter will no longer override it.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each event is raised once per finished Async call of its operation. It carries the
        ''' result, any error, the cancel flag and the caller's state object.
        ''' </summary>
        Public Event ActivationProcessCompleted As ActivationProcessCompletedEventHandler
        
        Public Event ActivationProcessforOEMCompleted As ActivationProcessforOEMCompletedEventHandler
        
        Public Event uninstallAndRegisterCompleted As uninstallAndRegisterCompletedEventHandler
        
        ''' <summary>
        ''' The header attribute names the AuthHeaderValue member, so its current contents are
        ''' written into the request header. The document attribute wraps the parameters in one
        ''' literal element named after the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActivationProcess", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActivationProcess(ByVal UserCode As String, ByVal HDSerial As String, ByVal CompName As String, ByVal RequestDateTime As Date) As System.Data.DataSet
            ' Invoke matches the array to this method's parameters by position, so the values must
            ' keep the declared order. A SOAP fault from the service surfaces here as an
            ' exception.
            Dim results() As Object = Me.Invoke("ActivationProcess", New Object() {UserCode, HDSerial, CompName, RequestDateTime})
            ' The response holds its single return value at index zero.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ActivationProcessAsync(ByVal UserCode As String, ByVal HDSerial As String, ByVal CompName As String, ByVal RequestDateTime As Date)
            ' Passes Nothing as the state object, so the Completed event reports Nothing as
            ' UserState.
            Me.ActivationProcessAsync(UserCode, HDSerial, CompName, RequestDateTime, Nothing)
        End Sub
        
        Public Overloads Sub ActivationProcessAsync(ByVal UserCode As String, ByVal HDSerial As String, ByVal CompName As String, ByVal RequestDateTime As Date, ByVal userState As Object)
            If (Me.ActivationProcessOperationCompleted Is Nothing) Then
                Me.ActivationProcessOperationCompleted = AddressOf Me.OnActivationProcessOperationCompleted
            End If
            ' Returns at once. The base class later posts the reply to the callback through the
            ' synchronization context captured here, for example the UI thread in a forms
            ' application.
            Me.InvokeAsync("ActivationProcess", New Object() {UserCode, HDSerial, CompName, RequestDateTime}, Me.ActivationProcessOperationCompleted, userState)
        End Sub
        
        Private Sub OnActivationProcessOperationCompleted(ByVal arg As Object)
            ' ActivationProcessCompletedEvent is the hidden delegate field behind the event.
            ' Checking it skips building event args when nobody has subscribed.
            If (Not (Me.ActivationProcessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array is handed over unread. The event args only cast it when Result
                ' is accessed, after checking for an error or cancellation.
                RaiseEvent ActivationProcessCompleted(Me, New ActivationProcessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActivationProcessforOEM", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActivationProcessforOEM(ByVal UserCode As String, ByVal HDSerial As String, ByVal CompName As String, ByVal RequestDateTime As Date, ByVal AppName As String) As System.Data.DataSet
            ' Same flow as ActivationProcess, with the application name sent as the fifth, last
            ' element of the request.
            Dim results() As Object = Me.Invoke("ActivationProcessforOEM", New Object() {UserCode, HDSerial, CompName, RequestDateTime, AppName})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ActivationProcessforOEMAsync(ByVal UserCode As String, ByVal HDSerial As String, ByVal CompName As String, ByVal RequestDateTime As Date, ByVal AppName As String)
            Me.ActivationProcessforOEMAsync(UserCode, HDSerial, CompName, RequestDateTime, AppName, Nothing)
        End Sub
        
        Public Overloads Sub ActivationProcessforOEMAsync(ByVal UserCode As String, ByVal HDSerial As String, ByVal CompName As String, ByVal RequestDateTime As Date, ByVal AppName As String, ByVal userState As Object)
            If (Me.ActivationProcessforOEMOperationCompleted Is Nothing) Then
                Me.ActivationProcessforOEMOperationCompleted = AddressOf Me.OnActivationProcessforOEMOperationCompleted
            End If
            Me.InvokeAsync("ActivationProcessforOEM", New Object() {UserCode, HDSerial, CompName, RequestDateTime, AppName}, Me.ActivationProcessforOEMOperationCompleted, userState)
        End Sub
        
        Private Sub OnActivationProcessforOEMOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActivationProcessforOEMCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActivationProcessforOEMCompleted(Me, New ActivationProcessforOEMCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/uninstallAndRegister", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function uninstallAndRegister(ByVal UserCode As String, ByVal HDSerial As String) As Boolean
            Dim results() As Object = Me.Invoke("uninstallAndRegister", New Object() {UserCode, HDSerial})
            ' Unboxes the service's Boolean reply from the first result slot.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub uninstallAndRegisterAsync(ByVal UserCode As String, ByVal HDSerial As String)
            Me.uninstallAndRegisterAsync(UserCode, HDSerial, Nothing)
        End Sub
        
        Public Overloads Sub uninstallAndRegisterAsync(ByVal UserCode As String, ByVal HDSerial As String, ByVal userState As Object)
            If (Me.uninstallAndRegisterOperationCompleted Is Nothing) Then
                Me.uninstallAndRegisterOperationCompleted = AddressOf Me.OnuninstallAndRegisterOperationCompleted
            End If
            Me.InvokeAsync("uninstallAndRegister", New Object() {UserCode, HDSerial}, Me.uninstallAndRegisterOperationCompleted, userState)
        End Sub
        
        Private Sub OnuninstallAndRegisterOperationCompleted(ByVal arg As Object)
            If (Not (Me.uninstallAndRegisterCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent uninstallAndRegisterCompleted(Me, New uninstallAndRegisterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' The base class cancels the pending call that was started with this same state
            ' object.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' Nothing or an empty URL is treated as not local, so assigning either never
                ' triggers the credential switch.
                Return false
            End If
            ' A string that is not an absolute URI makes this constructor throw. The exception
            ' escapes from the Url setter or the class constructor.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' SOAP header carrying credentials. The XML serializer writes it as an element in the
    ''' service's namespace, with Username and Password as child elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://tempuri.org/", IsNullable:=false)>  _
    Public Class AuthHeader
        Inherits System.Web.Services.Protocols.SoapHeader
        
        Private usernameField As String
        
        Private passwordField As String
        
        Private anyAttrField() As System.Xml.XmlAttribute
        
        Public Property Username() As String
            Get
                Return Me.usernameField
            End Get
            Set
                Me.usernameField = value
            End Set
        End Property
        
        Public Property Password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
        
        ''' <summary>
        ''' When a header is read, this collects any attributes on the header element that match no
        ''' property. When a header is sent, it writes them back out.
        ''' </summary>
        <System.Xml.Serialization.XmlAnyAttributeAttribute()>  _
        Public Property AnyAttr() As System.Xml.XmlAttribute()
            Get
                Return Me.anyAttrField
            End Get
            Set
                Me.anyAttrField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Event data for a finished ActivationProcess call. It keeps the raw result array from the
    ''' base class and exposes the DataSet only through Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ActivationProcessCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Throws if the call failed or was cancelled. A handler should therefore check
                ' Error and Cancelled before reading Result, or be ready to catch.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Event data for a finished OEM activation call. It is built the same way as
    ''' ActivationProcessCompletedEventArgs, and its Result also yields the first reply element as a
    ''' DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ActivationProcessforOEMCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Event data for a finished uninstall-and-register call. Result unboxes the reply as a
    ''' Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class uninstallAndRegisterCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' Reading Result after an error or cancellation throws here instead of returning
                ' False.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
End Namespace
