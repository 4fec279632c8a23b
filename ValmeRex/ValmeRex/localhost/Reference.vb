' Acts as a SOAP client for a remote service with four operations: activation, OEM activation,
' uninstall-and-register, and a trial check. Each operation has a blocking form and an event-based
' asynchronous form. Blocking methods pack their arguments into an object array in
' service-parameter order, call Invoke, and cast the first returned element. Asynchronous methods
' create a completion callback once, start InvokeAsync, and when the call finishes they wrap the
' outcome in a per-operation event-args class whose Result rethrows any failure. Each of the four
' operations is tagged to send AuthHeaderValue as a SOAP header. Url and UseDefaultCredentials are
' shadowed so that default credentials turned on for a local endpoint are dropped when the address
' moves to a non-local one.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ValmeRex.localhost
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.57.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/")>  _
    Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Stays Nothing until a caller assigns AuthHeaderValue. The header attribute on each
        ''' operation reads this value through that property.
        ''' </summary>
        Private authHeaderValueField As AuthHeader
        
        ''' <summary>
        ''' Each of these four callback fields is created on the first asynchronous call of its
        ''' operation and reused for every later call.
        ''' </summary>
        Private ActivationProcessOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActivationProcessforOEMOperationCompleted As System.Threading.SendOrPostCallback
        
        Private uninstallAndRegisterOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TrailcheckerOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials were turned on by the constructor for a local
        ''' endpoint. Any assignment through the UseDefaultCredentials property sets it True.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' This assignment goes through the shadowed Url setter while the explicit-credentials
            ' flag is still False.
            Me.Url = My.MySettings.Default.ValmeRex_7_0_localhost_Service1
            ' A localhost host on port 1024 or above, such as port 8080, counts as local. Port 80
            ' on localhost does not.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' The shadowed UseDefaultCredentials setter just set the flag to True, so it must
                ' be reset after that call. Otherwise the Url setter would never drop the
                ' credentials later.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Marked explicit, so later Url changes leave the credential setting alone.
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
                ' Default credentials are dropped only if the old address is local, the
                ' constructor chose them, and the new address is not local. Moving from
                ' localhost:8080 to a remote host turns them off. Moving from localhost:8080 to
                ' localhost:9090 keeps them. The base property is used so the flag stays False.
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
                MyBase.UseDefaultCredentials = value
                ' Records that the caller chose the credential setting, which stops the Url setter
                ' from overriding it.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event ActivationProcessCompleted As ActivationProcessCompletedEventHandler
        
        '''<remarks/>
        Public Event ActivationProcessforOEMCompleted As ActivationProcessforOEMCompletedEventHandler
        
        '''<remarks/>
        Public Event uninstallAndRegisterCompleted As uninstallAndRegisterCompletedEventHandler
        
        '''<remarks/>
        Public Event TrailcheckerCompleted As TrailcheckerCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActivationProcess", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActivationProcess(ByVal UserCode As String, ByVal HDSerial As String, ByVal MACAddress As String, ByVal ProcessorID As String, ByVal CompName As String, ByVal Remark As String, ByVal RequestDateTime As Date) As System.Data.DataSet
            ' The array order must match the service's parameter order exactly, because reordering
            ' it sends values to the wrong parameters. results(0) holds the returned DataSet.
            Dim results() As Object = Me.Invoke("ActivationProcess", New Object() {UserCode, HDSerial, MACAddress, ProcessorID, CompName, Remark, RequestDateTime})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ActivationProcessAsync(ByVal UserCode As String, ByVal HDSerial As String, ByVal MACAddress As String, ByVal ProcessorID As String, ByVal CompName As String, ByVal Remark As String, ByVal RequestDateTime As Date)
            Me.ActivationProcessAsync(UserCode, HDSerial, MACAddress, ProcessorID, CompName, Remark, RequestDateTime, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ActivationProcessAsync(ByVal UserCode As String, ByVal HDSerial As String, ByVal MACAddress As String, ByVal ProcessorID As String, ByVal CompName As String, ByVal Remark As String, ByVal RequestDateTime As Date, ByVal userState As Object)
            ' The callback is created once and reused, so repeated calls do not allocate new
            ' delegates.
            If (Me.ActivationProcessOperationCompleted Is Nothing) Then
                Me.ActivationProcessOperationCompleted = AddressOf Me.OnActivationProcessOperationCompleted
            End If
            ' Returns immediately. OnActivationProcessOperationCompleted runs when the call
            ' finishes, carrying userState back to the handler.
            Me.InvokeAsync("ActivationProcess", New Object() {UserCode, HDSerial, MACAddress, ProcessorID, CompName, Remark, RequestDateTime}, Me.ActivationProcessOperationCompleted, userState)
        End Sub
        
        Private Sub OnActivationProcessOperationCompleted(ByVal arg As Object)
            ' ActivationProcessCompletedEvent is the backing delegate of the event. Event args are
            ' built only when at least one handler is attached.
            If (Not (Me.ActivationProcessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActivationProcessCompleted(Me, New ActivationProcessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActivationProcessforOEM", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActivationProcessforOEM(ByVal UserCode As String, ByVal HDSerial As String, ByVal MACAddress As String, ByVal ProcessorID As String, ByVal CompName As String, ByVal RequestDateTime As Date, ByVal AppName As String, ByVal Remark As String) As System.Data.DataSet
            ' The argument order differs from ActivationProcess: RequestDateTime comes before
            ' AppName and Remark here, so the two calls cannot share argument arrays.
            Dim results() As Object = Me.Invoke("ActivationProcessforOEM", New Object() {UserCode, HDSerial, MACAddress, ProcessorID, CompName, RequestDateTime, AppName, Remark})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ActivationProcessforOEMAsync(ByVal UserCode As String, ByVal HDSerial As String, ByVal MACAddress As String, ByVal ProcessorID As String, ByVal CompName As String, ByVal RequestDateTime As Date, ByVal AppName As String, ByVal Remark As String)
            Me.ActivationProcessforOEMAsync(UserCode, HDSerial, MACAddress, ProcessorID, CompName, RequestDateTime, AppName, Remark, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ActivationProcessforOEMAsync(ByVal UserCode As String, ByVal HDSerial As String, ByVal MACAddress As String, ByVal ProcessorID As String, ByVal CompName As String, ByVal RequestDateTime As Date, ByVal AppName As String, ByVal Remark As String, ByVal userState As Object)
            If (Me.ActivationProcessforOEMOperationCompleted Is Nothing) Then
                Me.ActivationProcessforOEMOperationCompleted = AddressOf Me.OnActivationProcessforOEMOperationCompleted
            End If
            ' Uses the same argument order as the blocking ActivationProcessforOEM, with the
            ' completion routed through OnActivationProcessforOEMOperationCompleted.
            Me.InvokeAsync("ActivationProcessforOEM", New Object() {UserCode, HDSerial, MACAddress, ProcessorID, CompName, RequestDateTime, AppName, Remark}, Me.ActivationProcessforOEMOperationCompleted, userState)
        End Sub
        
        Private Sub OnActivationProcessforOEMOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActivationProcessforOEMCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActivationProcessforOEMCompleted(Me, New ActivationProcessforOEMCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/uninstallAndRegister", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function uninstallAndRegister(ByVal UserCode As String, ByVal HDSerial As String) As Boolean
            ' Only the code and serial are sent. The first result element is cast to Boolean.
            Dim results() As Object = Me.Invoke("uninstallAndRegister", New Object() {UserCode, HDSerial})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub uninstallAndRegisterAsync(ByVal UserCode As String, ByVal HDSerial As String)
            Me.uninstallAndRegisterAsync(UserCode, HDSerial, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub uninstallAndRegisterAsync(ByVal UserCode As String, ByVal HDSerial As String, ByVal userState As Object)
            If (Me.uninstallAndRegisterOperationCompleted Is Nothing) Then
                Me.uninstallAndRegisterOperationCompleted = AddressOf Me.OnuninstallAndRegisterOperationCompleted
            End If
            ' Completion is raised as uninstallAndRegisterCompleted through
            ' OnuninstallAndRegisterOperationCompleted.
            Me.InvokeAsync("uninstallAndRegister", New Object() {UserCode, HDSerial}, Me.uninstallAndRegisterOperationCompleted, userState)
        End Sub
        
        Private Sub OnuninstallAndRegisterOperationCompleted(ByVal arg As Object)
            If (Not (Me.uninstallAndRegisterCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent uninstallAndRegisterCompleted(Me, New uninstallAndRegisterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Trailchecker", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Trailchecker(ByVal UserCode As String, ByVal HDSerial As String, ByVal MACAddress As String, ByVal ProcessorID As String, ByVal Remark As String) As Boolean
            ' Five values are sent in this order. The service's Boolean answer is results(0).
            Dim results() As Object = Me.Invoke("Trailchecker", New Object() {UserCode, HDSerial, MACAddress, ProcessorID, Remark})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub TrailcheckerAsync(ByVal UserCode As String, ByVal HDSerial As String, ByVal MACAddress As String, ByVal ProcessorID As String, ByVal Remark As String)
            Me.TrailcheckerAsync(UserCode, HDSerial, MACAddress, ProcessorID, Remark, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TrailcheckerAsync(ByVal UserCode As String, ByVal HDSerial As String, ByVal MACAddress As String, ByVal ProcessorID As String, ByVal Remark As String, ByVal userState As Object)
            If (Me.TrailcheckerOperationCompleted Is Nothing) Then
                Me.TrailcheckerOperationCompleted = AddressOf Me.OnTrailcheckerOperationCompleted
            End If
            ' Completion is raised as TrailcheckerCompleted, with Result giving the Boolean
            ' answer.
            Me.InvokeAsync("Trailchecker", New Object() {UserCode, HDSerial, MACAddress, ProcessorID, Remark}, Me.TrailcheckerOperationCompleted, userState)
        End Sub
        
        Private Sub OnTrailcheckerOperationCompleted(ByVal arg As Object)
            If (Not (Me.TrailcheckerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TrailcheckerCompleted(Me, New TrailcheckerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' The base class cancels the pending asynchronous call that was started with this same
            ' userState object. The matching completed event then reports Cancelled.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing address, or the String.Empty instance itself, is treated as not local
            ' before any Uri parsing happens.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed address makes the Uri constructor throw UriFormatException.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.57.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://tempuri.org/", IsNullable:=false)>  _
    Public Class AuthHeader
        Inherits System.Web.Services.Protocols.SoapHeader
        
        ''' <summary>
        ''' Username and Password are serialized as child elements of the SOAP header and sent with
        ''' each operation that references AuthHeaderValue.
        ''' </summary>
        Private usernameField As String
        
        Private passwordField As String
        
        ''' <summary>
        ''' Any extra XML attributes on the header element that match no property are collected here
        ''' rather than discarded.
        ''' </summary>
        Private anyAttrField() As System.Xml.XmlAttribute
        
        '''<remarks/>
        Public Property Username() As String
            Get
                Return Me.usernameField
            End Get
            Set
                Me.usernameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
        
        '''<remarks/>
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.57.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ActivationProcessCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the raw returned values, with the service's return value at index 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Throws if the call failed or was cancelled, so handlers should check Error and
                ' Cancelled before reading Result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.57.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ActivationProcessforOEMCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout as the ActivationProcess results: index 0 is the returned DataSet.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Reading Result after a failed or cancelled call throws rather than returning
                ' Nothing.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.57.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class uninstallAndRegisterCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Index 0 holds the Boolean answer of uninstallAndRegister.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws on failure or cancellation, before the cast is attempted.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.57.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TrailcheckerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Index 0 holds the Boolean answer of Trailchecker.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws on failure or cancellation, so Result never yields a value for a call
                ' that did not complete.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
End Namespace
