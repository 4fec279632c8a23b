' A SOAP client for a remote registration service with four operations: activation, OEM
' activation, uninstall-and-register and a trial check. Each blocking method passes its arguments
' as a positional array to Invoke and casts the first reply element to the declared return type.
' Each async pair creates its completion callback once, starts InvokeAsync, and on completion
' raises a typed event whose Result rethrows any failure. The AuthHeader in AuthHeaderValue is
' attached to every operation, so set it before calling. Url and UseDefaultCredentials share a
' flag that controls when default credentials are switched off.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ValmeRex.RegistrationSerivce
	
	''' <summary>
	''' Every operation method carries SoapHeaderAttribute("AuthHeaderValue"), so the SOAP layer
	''' finds the header through that property by name; renaming the property would break all four
	''' calls.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.57.0"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/")>  _
	Public Class Service1
		Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
		
		''' <summary>
		''' All four operations share this one header instance, so a change made between calls
		''' applies to every later request, async ones included.
		''' </summary>
		Private authHeaderValueField As AuthHeader
		
		''' <summary>
		''' The completion delegates are created on the first async call of each operation and
		''' reused afterwards, so no new delegate is built per call.
		''' </summary>
		Private ActivationProcessOperationCompleted As System.Threading.SendOrPostCallback
		
		Private ActivationProcessforOEMOperationCompleted As System.Threading.SendOrPostCallback
		
		Private uninstallAndRegisterOperationCompleted As System.Threading.SendOrPostCallback
		
		Private TrailcheckerOperationCompleted As System.Threading.SendOrPostCallback
		
		''' <summary>
		''' Records whether a caller chose the credential setting. The Url setter reads it to decide
		''' whether it may turn default credentials off again.
		''' </summary>
		Private useDefaultCredentialsSetExplicitly As Boolean
		
		'''<remarks/>
		Public Sub New()
			' The URL comes from application settings and goes through the shadowed Url setter.
			' MyBase.Url is still empty here, so that setter only stores the value.
			MyBase.New
			Me.Url = My.MySettings.Default.ValmeRex_7_0_1_RegistrationSerivce_Service1
			' For a local high-port service, default credentials are turned on automatically.
			If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
				Me.UseDefaultCredentials = true
				' The shadowed UseDefaultCredentials setter on the line above has just set the
				' flag to true. Resetting it here marks the choice as automatic, so a later move
				' to a remote URL can undo it. Swapping these two lines would stop that.
				Me.useDefaultCredentialsSetExplicitly = false
			Else
				Me.useDefaultCredentialsSetExplicitly = true
			End If
		End Sub
		
		''' <summary>
		''' Read by the SOAP layer on each request and not only by callers, so replacing the object
		''' affects calls made after the assignment.
		''' </summary>
		Public Property AuthHeaderValue() As AuthHeader
			Get
				Return Me.authHeaderValueField
			End Get
			Set
				Me.authHeaderValueField = value
			End Set
		End Property
		
		''' <summary>
		''' Shadows the base property so a URL change can also adjust credentials.
		''' </summary>
		Public Shadows Property Url() As String
			Get
				Return MyBase.Url
			End Get
			Set
				' Default credentials are switched off only when all three hold: the old URL is
				' local, the caller never set credentials, and the new URL is not local. For
				' example, if the constructor enabled them for localhost on port 8080 and the URL
				' then moves to a remote host, they are disabled. If the caller had set
				' UseDefaultCredentials, nothing changes. MyBase.Url is tested before the
				' assignment on purpose, because it still holds the old URL.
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
				' Any assignment, even one that repeats the current value, counts as explicit and
				' stops the Url setter from changing credentials later.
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
			' The array must follow the declared parameter order, because Invoke serializes it
			' against this method's signature. results(0) holds the return value, and a SOAP fault
			' or transport error is raised as an exception rather than returned.
			Dim results() As Object = Me.Invoke("ActivationProcess", New Object() {UserCode, HDSerial, MACAddress, ProcessorID, CompName, Remark, RequestDateTime})
			Return CType(results(0),System.Data.DataSet)
		End Function
		
		'''<remarks/>
		Public Overloads Sub ActivationProcessAsync(ByVal UserCode As String, ByVal HDSerial As String, ByVal MACAddress As String, ByVal ProcessorID As String, ByVal CompName As String, ByVal Remark As String, ByVal RequestDateTime As Date)
			' Passes Nothing as userState, so this call cannot be picked out for CancelAsync
			' later.
			Me.ActivationProcessAsync(UserCode, HDSerial, MACAddress, ProcessorID, CompName, Remark, RequestDateTime, Nothing)
		End Sub
		
		'''<remarks/>
		Public Overloads Sub ActivationProcessAsync(ByVal UserCode As String, ByVal HDSerial As String, ByVal MACAddress As String, ByVal ProcessorID As String, ByVal CompName As String, ByVal Remark As String, ByVal RequestDateTime As Date, ByVal userState As Object)
			' The delegate is assigned once and reused by later async calls.
			If (Me.ActivationProcessOperationCompleted Is Nothing) Then
				Me.ActivationProcessOperationCompleted = AddressOf Me.OnActivationProcessOperationCompleted
			End If
			' Returns at once. When the call finishes, the base class runs the callback, which
			' raises ActivationProcessCompleted with the same userState.
			Me.InvokeAsync("ActivationProcess", New Object() {UserCode, HDSerial, MACAddress, ProcessorID, CompName, Remark, RequestDateTime}, Me.ActivationProcessOperationCompleted, userState)
		End Sub
		
		Private Sub OnActivationProcessOperationCompleted(ByVal arg As Object)
			' ActivationProcessCompletedEvent is the backing field Visual Basic creates for the
			' event. With no handlers attached, the result, including any error, is dropped
			' without a trace.
			If (Not (Me.ActivationProcessCompletedEvent) Is Nothing) Then
				' The base class always passes InvokeCompletedEventArgs to this callback, so the
				' cast holds for calls started by the method above.
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				' Results, Error, Cancelled and UserState are copied into the typed args, so
				' handlers read the DataSet through Result instead of indexing the array.
				RaiseEvent ActivationProcessCompleted(Me, New ActivationProcessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		'''<remarks/>
		<System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
		 System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActivationProcessforOEM", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function ActivationProcessforOEM(ByVal UserCode As String, ByVal HDSerial As String, ByVal MACAddress As String, ByVal ProcessorID As String, ByVal CompName As String, ByVal RequestDateTime As Date, ByVal AppName As String, ByVal Remark As String) As System.Data.DataSet
			' The order differs from ActivationProcess: here RequestDateTime comes before AppName
			' and Remark, while ActivationProcess sends Remark before RequestDateTime. Keep the
			' array in step with this signature.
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
				' Created once and reused, as for ActivationProcess.
				Me.ActivationProcessforOEMOperationCompleted = AddressOf Me.OnActivationProcessforOEMOperationCompleted
			End If
			Me.InvokeAsync("ActivationProcessforOEM", New Object() {UserCode, HDSerial, MACAddress, ProcessorID, CompName, RequestDateTime, AppName, Remark}, Me.ActivationProcessforOEMOperationCompleted, userState)
		End Sub
		
		Private Sub OnActivationProcessforOEMOperationCompleted(ByVal arg As Object)
			' Raised only when a handler is attached. Otherwise the outcome is discarded.
			If (Not (Me.ActivationProcessforOEMCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				RaiseEvent ActivationProcessforOEMCompleted(Me, New ActivationProcessforOEMCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		'''<remarks/>
		<System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
		 System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/uninstallAndRegister", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function uninstallAndRegister(ByVal UserCode As String, ByVal HDSerial As String) As Boolean
			' The service replies with a Boolean. CType unboxes results(0), so a missing value
			' would fail here instead of yielding False.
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
			' Sends only UserCode and HDSerial. The completion reaches
			' OnuninstallAndRegisterOperationCompleted through the cached delegate.
			Me.InvokeAsync("uninstallAndRegister", New Object() {UserCode, HDSerial}, Me.uninstallAndRegisterOperationCompleted, userState)
		End Sub
		
		Private Sub OnuninstallAndRegisterOperationCompleted(ByVal arg As Object)
			If (Not (Me.uninstallAndRegisterCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				' Handlers get the Boolean through uninstallAndRegisterCompletedEventArgs.Result.
				RaiseEvent uninstallAndRegisterCompleted(Me, New uninstallAndRegisterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		'''<remarks/>
		<System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
		 System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Trailchecker", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function Trailchecker(ByVal UserCode As String, ByVal HDSerial As String, ByVal MACAddress As String, ByVal ProcessorID As String, ByVal Remark As String, ByVal systemdate As Date) As String
			' The trial check sends systemdate as the last argument and replies with a string,
			' which is returned as received.
			Dim results() As Object = Me.Invoke("Trailchecker", New Object() {UserCode, HDSerial, MACAddress, ProcessorID, Remark, systemdate})
			Return CType(results(0),String)
		End Function
		
		'''<remarks/>
		Public Overloads Sub TrailcheckerAsync(ByVal UserCode As String, ByVal HDSerial As String, ByVal MACAddress As String, ByVal ProcessorID As String, ByVal Remark As String, ByVal systemdate As Date)
			Me.TrailcheckerAsync(UserCode, HDSerial, MACAddress, ProcessorID, Remark, systemdate, Nothing)
		End Sub
		
		'''<remarks/>
		Public Overloads Sub TrailcheckerAsync(ByVal UserCode As String, ByVal HDSerial As String, ByVal MACAddress As String, ByVal ProcessorID As String, ByVal Remark As String, ByVal systemdate As Date, ByVal userState As Object)
			If (Me.TrailcheckerOperationCompleted Is Nothing) Then
				Me.TrailcheckerOperationCompleted = AddressOf Me.OnTrailcheckerOperationCompleted
			End If
			' The array order here must match Trailchecker's signature, with systemdate last.
			Me.InvokeAsync("Trailchecker", New Object() {UserCode, HDSerial, MACAddress, ProcessorID, Remark, systemdate}, Me.TrailcheckerOperationCompleted, userState)
		End Sub
		
		Private Sub OnTrailcheckerOperationCompleted(ByVal arg As Object)
			If (Not (Me.TrailcheckerCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				' Handlers read the string through TrailcheckerCompletedEventArgs.Result, which
				' rethrows the stored error first.
				RaiseEvent TrailcheckerCompleted(Me, New TrailcheckerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		'''<remarks/>
		Public Shadows Sub CancelAsync(ByVal userState As Object)
			' Cancels the pending async call started with this userState. Its completion event
			' still fires, with Cancelled set to True.
			MyBase.CancelAsync(userState)
		End Sub
		
		Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
			' A URL of Nothing or empty returns false before the Uri is built.
			If ((url Is Nothing)  _
						OrElse (url Is String.Empty)) Then
				Return false
			End If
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
		''' Username and Password are serialized as child elements of the AuthHeader SOAP header in
		''' the tempuri namespace.
		''' </summary>
		Private usernameField As String
		
		Private passwordField As String
		
		''' <summary>
		''' Through XmlAnyAttribute, this gathers any attributes on the header element that no
		''' property maps, so they survive deserialization and are written back.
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
		''' Holds the array from InvokeCompletedEventArgs.Results. Element 0 is the reply when the
		''' call succeeded.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As System.Data.DataSet
			Get
				' RaiseExceptionIfNecessary throws InvalidOperationException if the call was
				' cancelled, and TargetInvocationException wrapping Error if it failed. Only then
				' is results(0) read.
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
		''' Same layout as ActivationProcessCompletedEventArgs, but filled from the OEM activation
		''' completion.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As System.Data.DataSet
			Get
				' Read the error or cancellation state from the base properties before Result,
				' because Result throws in those cases.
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
		''' Filled by OnuninstallAndRegisterOperationCompleted from the async reply.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As Boolean
			Get
				' A failed or cancelled call throws here instead of returning False, so handlers
				' can tell failure apart from a False reply.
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
		''' Receives the reply array of the async trial check.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As String
			Get
				' After the base check, the string in results(0) is returned unchanged, so it may
				' be Nothing if the service sent none.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),String)
			End Get
		End Property
	End Class
End Namespace
