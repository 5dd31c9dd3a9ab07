Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace srvDns
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="srvSposSoap", [Namespace]:="http://sposservice.example/")>  _
    Partial Public Class srvSpos
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each field holds one completion callback per operation, created lazily by its Async
        ''' method.
        ''' </summary>
        Private SetServerIpOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetServerIpOperationCompleted As System.Threading.SendOrPostCallback
        
        Private HelloWorldOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetQryResultOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetQryParaResultOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the credential choice should survive later Url changes, whether a caller made
        ''' it or the constructor's non-local branch did.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Reads the endpoint address from the application's settings. It then decides from that
        ''' address whether default credentials are on and whether later Url changes may still
        ''' change them.
        ''' </summary>
        Public Sub New()
            ' The base constructor runs first, so the base Url and the credential state are at
            ' their defaults when the shadowed Url setter runs below.
            MyBase.New
            ' This assignment goes through the shadowed setter. The base Url is still Nothing, so
            ' the local check is false and credentials are not touched here.
            Me.Url = Global.libUser.My.MySettings.Default.libUser_srvDns_srvSpos
            ' The check reads the address just stored. Example: host localhost on port 8080 passes
            ' both tests (8080 >= 1024), so default credentials go on. The same host with no port
            ' gets port 80 from Uri and fails, as does any other host name.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the shadowed setter, which also sets
                ' useDefaultCredentialsSetExplicitly to true.
                Me.UseDefaultCredentials = true
                ' Resets the flag the line above just set. Without this the local case would also
                ' count as explicit, and moving Url to a remote address later would leave default
                ' credentials on.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' With a non-local starting address the flag counts as explicit, so later Url
                ' changes never alter the credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows applies only through a reference of this type. Setting Url through a
        ''' SoapHttpClientProtocol reference skips the credential handling.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Credentials are dropped only when all three tests hold: the current address is
                ' local, nobody chose credentials explicitly, and the new address is not local.
                ' Example: after the constructor loaded a localhost:8080 address, setting a remote
                ' address turns them off, while setting a localhost:9000 address keeps them on. A
                ' relative value throws here, before the base Url changes, so the old address
                ' stays.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly, because going through
                    ' Me.UseDefaultCredentials would set the explicit flag as a side effect. The
                    ' setter never turns credentials back on, so moving from a remote address back
                    ' to a local one leaves them off.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Assigned last because the test above must see the old address in MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' As with Url, only writes through a srvSpos reference set the explicit flag. A write
        ''' through a base-class reference changes the credentials but leaves the flag as it was.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Both the value and the flag are written on every set, even when the value equals
                ' the current setting.
                MyBase.UseDefaultCredentials = value
                ' Setting credentials through this property records the choice, so later Url
                ' changes never override it.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each event is raised from the matching On...OperationCompleted method. InvokeAsync calls
        ''' that method through a SendOrPostCallback on the synchronization context current when the
        ''' Async call began, so in a UI application the handlers run on the starting thread.
        ''' </summary>
        Public Event SetServerIpCompleted As SetServerIpCompletedEventHandler
        
        Public Event GetServerIpCompleted As GetServerIpCompletedEventHandler
        
        Public Event HelloWorldCompleted As HelloWorldCompletedEventHandler
        
        Public Event GetQryResultCompleted As GetQryResultCompletedEventHandler
        
        Public Event GetQryParaResultCompleted As GetQryParaResultCompletedEventHandler
        
        ''' <summary>
        ''' Wrapped literal style names the request element after the operation and each child
        ''' element after its parameter, so renaming strServerName changes the XML the service
        ''' receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sposservice.example/SetServerIp", RequestNamespace:="http://sposservice.example/", ResponseNamespace:="http://sposservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetServerIp(ByVal strServerName As String) As String
            ' The response parts come back in order, and index 0 is the return value. A SOAP fault
            ' throws SoapException, and a transport failure throws WebException.
            Dim results() As Object = Me.Invoke("SetServerIp", New Object() {strServerName})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the call without caller state, so the completion event's UserState is Nothing.
        ''' </summary>
        Public Overloads Sub SetServerIpAsync(ByVal strServerName As String)
            Me.SetServerIpAsync(strServerName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns as soon as the request is started. The string result reaches subscribers of
        ''' SetServerIpCompleted through SetServerIpCompletedEventArgs.Result.
        ''' </summary>
        Public Overloads Sub SetServerIpAsync(ByVal strServerName As String, ByVal userState As Object)
            ' The callback is created on first use and then reused for every later call of this
            ' operation.
            If (Me.SetServerIpOperationCompleted Is Nothing) Then
                Me.SetServerIpOperationCompleted = AddressOf Me.OnSetServerIpOperationCompleted
            End If
            ' The argument array mirrors the synchronous call in name and order, and InvokeAsync
            ' reads the same SOAP attribute metadata that Invoke does.
            Me.InvokeAsync("SetServerIp", New Object() {strServerName}, Me.SetServerIpOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' arg is the state object the base class passes to the SendOrPostCallback. It is cast
        ''' below without a type check, and this private method is reached only through the delegate
        ''' stored in SetServerIpOperationCompleted.
        ''' </summary>
        Private Sub OnSetServerIpOperationCompleted(ByVal arg As Object)
            ' With no subscriber the completion is discarded, and any error from the call with it.
            If (Not (Me.SetServerIpCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands the callback an InvokeCompletedEventArgs that carries the
                ' results, the error, the cancel flag and the caller's state.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The error is not thrown here. It travels in the event args and surfaces when a
                ' handler reads Result.
                RaiseEvent SetServerIpCompleted(Me, New SetServerIpCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same call shape as SetServerIp, with its own SOAPAction and a single string parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sposservice.example/GetServerIp", RequestNamespace:="http://sposservice.example/", ResponseNamespace:="http://sposservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetServerIp(ByVal strServerName As String) As String
            Dim results() As Object = Me.Invoke("GetServerIp", New Object() {strServerName})
            ' Index 0 holds the returned string, as for SetServerIp.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, like SetServerIpAsync.
        ''' </summary>
        Public Overloads Sub GetServerIpAsync(ByVal strServerName As String)
            Me.GetServerIpAsync(strServerName, Nothing)
        End Sub
        
        ''' <summary>
        ''' The lazy callback set-up and the start follow the same steps as SetServerIpAsync.
        ''' </summary>
        Public Overloads Sub GetServerIpAsync(ByVal strServerName As String, ByVal userState As Object)
            If (Me.GetServerIpOperationCompleted Is Nothing) Then
                Me.GetServerIpOperationCompleted = AddressOf Me.OnGetServerIpOperationCompleted
            End If
            Me.InvokeAsync("GetServerIp", New Object() {strServerName}, Me.GetServerIpOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same discard-when-unsubscribed rule as the SetServerIp callback.
        ''' </summary>
        Private Sub OnGetServerIpOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetServerIpCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetServerIpCompleted(Me, New GetServerIpCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no parameters, so the wrapped request element carries no children.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sposservice.example/HelloWorld", RequestNamespace:="http://sposservice.example/", ResponseNamespace:="http://sposservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HelloWorld() As String
            ' This is a zero-length array, because the operation takes no parameters.
            Dim results() As Object = Me.Invoke("HelloWorld", New Object(-1) {})
            ' The response carries one part, the returned string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload with no caller state.
        ''' </summary>
        Public Overloads Sub HelloWorldAsync()
            Me.HelloWorldAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' The first call stores the delegate in HelloWorldOperationCompleted, and later calls
        ''' reuse it.
        ''' </summary>
        Public Overloads Sub HelloWorldAsync(ByVal userState As Object)
            If (Me.HelloWorldOperationCompleted Is Nothing) Then
                Me.HelloWorldOperationCompleted = AddressOf Me.OnHelloWorldOperationCompleted
            End If
            ' Again a zero-length argument array, matching the synchronous call.
            Me.InvokeAsync("HelloWorld", New Object(-1) {}, Me.HelloWorldOperationCompleted, userState)
        End Sub
        
        Private Sub OnHelloWorldOperationCompleted(ByVal arg As Object)
            ' HelloWorldCompletedEvent is the hidden backing delegate that Visual Basic creates
            ' for the HelloWorldCompleted event. It is Nothing while no handler is attached.
            If (Not (Me.HelloWorldCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass through unchanged into the typed
                ' args.
                RaiseEvent HelloWorldCompleted(Me, New HelloWorldCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The return element is typed base64Binary, so the bytes travel as base64 text and the
        ''' serializer decodes them back into a Byte array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sposservice.example/GetQryResult", RequestNamespace:="http://sposservice.example/", ResponseNamespace:="http://sposservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetQryResult(ByVal strEnSQL As String, ByVal strEnKind As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("GetQryResult", New Object() {strEnSQL, strEnKind})
            ' The cast from Object to Byte() is explicit because Option Strict On forbids the
            ' implicit narrowing.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetQryResultAsync(ByVal strEnSQL As String, ByVal strEnKind As String)
            Me.GetQryResultAsync(strEnSQL, strEnKind, Nothing)
        End Sub
        
        Public Overloads Sub GetQryResultAsync(ByVal strEnSQL As String, ByVal strEnKind As String, ByVal userState As Object)
            ' The callback is created on first use and reused afterwards.
            If (Me.GetQryResultOperationCompleted Is Nothing) Then
                Me.GetQryResultOperationCompleted = AddressOf Me.OnGetQryResultOperationCompleted
            End If
            ' Two string arguments in the order strEnSQL, strEnKind, the same order as the
            ' synchronous GetQryResult.
            Me.InvokeAsync("GetQryResult", New Object() {strEnSQL, strEnKind}, Me.GetQryResultOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetQryResultOperationCompleted(ByVal arg As Object)
            ' Without a subscriber to GetQryResultCompleted, the returned bytes are dropped.
            If (Not (Me.GetQryResultCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the bytes from GetQryResultCompletedEventArgs.Result.
                RaiseEvent GetQryResultCompleted(Me, New GetQryResultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Both bParaValue and the return value are marked base64Binary. The byte array is sent as
        ''' base64 text inside its element, and the response is decoded back to bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sposservice.example/GetQryParaResult", RequestNamespace:="http://sposservice.example/", ResponseNamespace:="http://sposservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetQryParaResult(ByVal strEnSQL As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal bParaValue() As Byte, ByVal strEnKind As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Invoke finds this method by the name string and reads its parameter list. The array
            ' must keep the order strEnSQL, bParaValue, strEnKind, and the string must match the
            ' method name.
            Dim results() As Object = Me.Invoke("GetQryParaResult", New Object() {strEnSQL, bParaValue, strEnKind})
            ' The Byte() cast from Object is required under Option Strict On.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Overload without state, forwarding to the four-argument version.
        ''' </summary>
        Public Overloads Sub GetQryParaResultAsync(ByVal strEnSQL As String, ByVal bParaValue() As Byte, ByVal strEnKind As String)
            Me.GetQryParaResultAsync(strEnSQL, bParaValue, strEnKind, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback is stored on first use. This array must keep the same three-element order
        ''' as in GetQryParaResult.
        ''' </summary>
        Public Overloads Sub GetQryParaResultAsync(ByVal strEnSQL As String, ByVal bParaValue() As Byte, ByVal strEnKind As String, ByVal userState As Object)
            If (Me.GetQryParaResultOperationCompleted Is Nothing) Then
                Me.GetQryParaResultOperationCompleted = AddressOf Me.OnGetQryParaResultOperationCompleted
            End If
            ' Returns once the request has started, and the bytes arrive through
            ' GetQryParaResultCompleted.
            Me.InvokeAsync("GetQryParaResult", New Object() {strEnSQL, bParaValue, strEnKind}, Me.GetQryParaResultOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetQryParaResultOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when GetQryParaResultCompleted has no handler.
            If (Not (Me.GetQryParaResultCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetQryParaResultCompleted(Me, New GetQryParaResultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This cancels the pending call started with the same userState.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards straight to the base class. Shadows hides the base member only when it is
            ' called through a srvSpos reference.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether the address points at a development server on this machine. Nothing and
        ''' the empty string count as not local.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' An unset address can't be local, so the credential logic treats it like a remote
                ' one.
                Return false
            End If
            ' A relative or malformed address throws UriFormatException here, from the constructor
            ' or from the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' The host is compared as text, ignoring case, so LOCALHOST matches but a numeric
            ' loopback address does not. Example: localhost with port 1023 is false and with port
            ' 1024 is true. With no port given, an http address gets port 80 and is false.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Both tests passed.
                Return true
            End If
            ' Any other host, or a port below 1024, is treated as remote.
            Return false
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SetServerIpCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the response parts; Result reads index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can build these args, and
        ''' OnSetServerIpOperationCompleted creates them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps the error, the cancelled flag and the state, and
            ' RaiseExceptionIfNecessary reads them later.
            MyBase.New(exception, cancelled, userState)
            ' Stores the array reference itself, and Result reads element 0 of it.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The returned string, available only after a successful call.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' This throws when the call failed or was cancelled, so check Error and Cancelled
                ' before reading Result.
                Me.RaiseExceptionIfNecessary
                ' Reached only when there was no error and no cancellation.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetServerIpCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout as SetServerIpCompletedEventArgs: the response parts, with the string result
        ''' at index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Created by OnGetServerIpOperationCompleted with the values from
        ''' InvokeCompletedEventArgs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Guarded the same way as SetServerIpCompletedEventArgs.Result.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' When Error is set, this throws a TargetInvocationException whose inner exception
                ' is that error.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class HelloWorldCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the HelloWorld response parts.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built by OnHelloWorldOperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' A cancelled call throws InvalidOperationException here instead of returning
                ' Nothing.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetQryResultCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Response parts for GetQryResult, where element 0 is the decoded byte array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built by OnGetQryResultOperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The returned bytes, decoded from base64, available only after a successful call.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the array held in results, not a new one. One RaiseEvent hands the same
                ' args to every handler, so a change made by one handler is seen by the others.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetQryParaResultCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Response parts for GetQryParaResult.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built by OnGetQryParaResultOperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Byte()
            Get
                ' Same guard as the other Result properties, and the cast below runs only after it
                ' passes.
                Me.RaiseExceptionIfNecessary
                ' Explicit Byte() cast, as Option Strict On requires.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
End Namespace
