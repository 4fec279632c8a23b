' Client for the same three SOAP operations as the registration test client, with the same Url,
' credential and async event machinery. Both activation calls here also send a MAC address, a
' processor ID and a remark. Blocking methods return the first reply element, and Async methods
' report through Completed events whose event-args types carry the result. The endpoint comes from
' a different application setting.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ValmeRex.WebReferenceTestIxnotec
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/")>  _
    Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Header object attached by the SoapHeader attributes to every operation below. Assigning
        ''' Nothing means no credentials object is available to send.
        ''' </summary>
        Private authHeaderValueField As AuthHeader
        
        Private ActivationProcessOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActivationProcessforOEMOperationCompleted As System.Threading.SendOrPostCallback
        
        Private uninstallAndRegisterOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Shared between the constructor, the Url setter and the UseDefaultCredentials setter.
        ''' Only while it is False can a URL change switch default credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' The endpoint is read from application settings each time a client is constructed.
            ' Changing the setting therefore affects new instances only.
            Me.Url = Global.My.MySettings.Default.ValmeRex_RegistrationSerivce
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' The flag is reset right after this assignment, because the property setter has
                ' just marked the mode explicit.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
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
                ' Example trace: a localhost address on port 5000 is set at construction, enabling
                ' default credentials with the flag False. Assigning a remote address then passes
                ' all three tests and turns them off. If the caller had set UseDefaultCredentials
                ' in between, they would stay on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Sets the base value directly, so no URL check runs here.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event ActivationProcessCompleted As ActivationProcessCompletedEventHandler
        
        Public Event ActivationProcessforOEMCompleted As ActivationProcessforOEMCompletedEventHandler
        
        Public Event uninstallAndRegisterCompleted As uninstallAndRegisterCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActivationProcess", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActivationProcess(ByVal UserCode As String, ByVal HDSerial As String, ByVal MACAddress As String, ByVal ProcessorID As String, ByVal CompName As String, ByVal Remark As String, ByVal RequestDateTime As Date) As System.Data.DataSet
            ' The seven values must stay in declared parameter order, with Remark before
            ' RequestDateTime. Invoke pairs them positionally with this method's parameters.
            Dim results() As Object = Me.Invoke("ActivationProcess", New Object() {UserCode, HDSerial, MACAddress, ProcessorID, CompName, Remark, RequestDateTime})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ActivationProcessAsync(ByVal UserCode As String, ByVal HDSerial As String, ByVal MACAddress As String, ByVal ProcessorID As String, ByVal CompName As String, ByVal Remark As String, ByVal RequestDateTime As Date)
            ' Convenience overload. The Completed event will report Nothing as UserState.
            Me.ActivationProcessAsync(UserCode, HDSerial, MACAddress, ProcessorID, CompName, Remark, RequestDateTime, Nothing)
        End Sub
        
        Public Overloads Sub ActivationProcessAsync(ByVal UserCode As String, ByVal HDSerial As String, ByVal MACAddress As String, ByVal ProcessorID As String, ByVal CompName As String, ByVal Remark As String, ByVal RequestDateTime As Date, ByVal userState As Object)
            If (Me.ActivationProcessOperationCompleted Is Nothing) Then
                Me.ActivationProcessOperationCompleted = AddressOf Me.OnActivationProcessOperationCompleted
            End If
            ' Passes the same seven values as the blocking call. The callback is created once per
            ' client instance.
            Me.InvokeAsync("ActivationProcess", New Object() {UserCode, HDSerial, MACAddress, ProcessorID, CompName, Remark, RequestDateTime}, Me.ActivationProcessOperationCompleted, userState)
        End Sub
        
        Private Sub OnActivationProcessOperationCompleted(ByVal arg As Object)
            ' Skips all work if no handler is attached to ActivationProcessCompleted when the
            ' reply arrives.
            If (Not (Me.ActivationProcessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActivationProcessCompleted(Me, New ActivationProcessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActivationProcessforOEM", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActivationProcessforOEM(ByVal UserCode As String, ByVal HDSerial As String, ByVal MACAddress As String, ByVal ProcessorID As String, ByVal CompName As String, ByVal RequestDateTime As Date, ByVal AppName As String, ByVal Remark As String) As System.Data.DataSet
            ' Unlike ActivationProcess, RequestDateTime comes before AppName and Remark here.
            ' Callers passing positional arguments must follow this order.
            Dim results() As Object = Me.Invoke("ActivationProcessforOEM", New Object() {UserCode, HDSerial, MACAddress, ProcessorID, CompName, RequestDateTime, AppName, Remark})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ActivationProcessforOEMAsync(ByVal UserCode As String, ByVal HDSerial As String, ByVal MACAddress As String, ByVal ProcessorID As String, ByVal CompName As String, ByVal RequestDateTime As Date, ByVal AppName As String, ByVal Remark As String)
            ' Forwards with a Nothing state object and the same eight values in the same order.
            Me.ActivationProcessforOEMAsync(UserCode, HDSerial, MACAddress, ProcessorID, CompName, RequestDateTime, AppName, Remark, Nothing)
        End Sub
        
        Public Overloads Sub ActivationProcessforOEMAsync(ByVal UserCode As String, ByVal HDSerial As String, ByVal MACAddress As String, ByVal ProcessorID As String, ByVal CompName As String, ByVal RequestDateTime As Date, ByVal AppName As String, ByVal Remark As String, ByVal userState As Object)
            If (Me.ActivationProcessforOEMOperationCompleted Is Nothing) Then
                Me.ActivationProcessforOEMOperationCompleted = AddressOf Me.OnActivationProcessforOEMOperationCompleted
            End If
            ' The argument array mirrors the blocking overload, so both paths build identical
            ' requests.
            Me.InvokeAsync("ActivationProcessforOEM", New Object() {UserCode, HDSerial, MACAddress, ProcessorID, CompName, RequestDateTime, AppName, Remark}, Me.ActivationProcessforOEMOperationCompleted, userState)
        End Sub
        
        Private Sub OnActivationProcessforOEMOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActivationProcessforOEMCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args object is built on the posting thread before handlers run.
                RaiseEvent ActivationProcessforOEMCompleted(Me, New ActivationProcessforOEMCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/uninstallAndRegister", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function uninstallAndRegister(ByVal UserCode As String, ByVal HDSerial As String) As Boolean
            Dim results() As Object = Me.Invoke("uninstallAndRegister", New Object() {UserCode, HDSerial})
            ' Returns the Boolean reply. An error or SOAP fault throws from Invoke instead of
            ' yielding False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub uninstallAndRegisterAsync(ByVal UserCode As String, ByVal HDSerial As String)
            Me.uninstallAndRegisterAsync(UserCode, HDSerial, Nothing)
        End Sub
        
        Public Overloads Sub uninstallAndRegisterAsync(ByVal UserCode As String, ByVal HDSerial As String, ByVal userState As Object)
            ' Creates the callback lazily, so a client that never calls this operation
            ' asynchronously never allocates it.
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
            ' Cancels only the outstanding call that was started with the given state object.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Parsing throws for relative or malformed strings, including a bad value in the
            ' settings at construction.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both tests must pass: the port is 1024 or higher and the host name equals localhost,
            ' ignoring case.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
End Namespace
