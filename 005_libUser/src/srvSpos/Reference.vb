' Client for a remote SOAP service with five operations. Two send a server-name string and get a
' string back, one takes no arguments and returns a string, and two query calls send strings (one
' also a byte array) and receive a byte array carried as base64 text. Each operation has a
' blocking method built on Invoke and two Async overloads built on InvokeAsync. Completion passes
' through a cached per-operation callback into a typed event whose arguments expose Result. The
' endpoint comes from application settings, and a shared flag decides whether automatically
' enabled default credentials are withdrawn.
Namespace srvSpos

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="srvSposSoap", [Namespace]:="http://evletec.cn/")>  _
    Public Class srvSpos
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Each of these five callbacks is built on the first Async call of its operation and
        ''' reused afterwards, so completions of each operation reach their own handler method.
        ''' </summary>
        Private SetServerIpOperationCompleted As System.Threading.SendOrPostCallback

        Private GetServerIpOperationCompleted As System.Threading.SendOrPostCallback

        Private HelloWorldOperationCompleted As System.Threading.SendOrPostCallback

        Private GetQryResultOperationCompleted As System.Threading.SendOrPostCallback

        Private GetQryParaResultOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Is false only while the constructor itself enabled default credentials for a localhost
        ''' endpoint; a non-local starting URL or any assignment to UseDefaultCredentials makes it
        ''' true.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.libUser_srvSpos_srvSpos
            ' For a localhost endpoint the credentials are switched on through the shadowed
            ' property, which marks the flag true. Resetting it to false right after lets the Url
            ' setter undo this automatic choice later.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local starting endpoint counts as an explicit choice, so later URL changes
                ' never alter the credentials setting.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Only a move from a localhost URL to a non-local one, with the flag still false,
                ' clears default credentials. A move from localhost port 8080 to localhost port
                ' 9090 keeps them, because the new URL is still local.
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
                ' Every assignment here is treated as the caller's decision, including the
                ' constructor's, which is why the constructor resets the flag afterwards.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' Each event below is raised only by its matching private completion handler, with this
        ''' proxy as sender.
        ''' </summary>
        Public Event SetServerIpCompleted As SetServerIpCompletedEventHandler

        Public Event GetServerIpCompleted As GetServerIpCompletedEventHandler

        Public Event HelloWorldCompleted As HelloWorldCompletedEventHandler

        Public Event GetQryResultCompleted As GetQryResultCompletedEventHandler

        Public Event GetQryParaResultCompleted As GetQryParaResultCompletedEventHandler

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://evletec.cn/SetServerIp", RequestNamespace:="http://evletec.cn/", ResponseNamespace:="http://evletec.cn/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetServerIp(ByVal strServerName As String) As String
            ' Invoke sends strServerName as the only element of the wrapped request and blocks
            ' until the reply arrives. The first reply element is cast to String, and a SOAP fault
            ' or transport error is thrown from here instead.
            Dim results() As Object = Me.Invoke("SetServerIp", New Object() {strServerName})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub SetServerIpAsync(ByVal strServerName As String)
            ' Passes Nothing as userState, so the event arguments report a UserState of Nothing.
            Me.SetServerIpAsync(strServerName, Nothing)
        End Sub

        Public Overloads Sub SetServerIpAsync(ByVal strServerName As String, ByVal userState As Object)
            If (Me.SetServerIpOperationCompleted Is Nothing) Then
                Me.SetServerIpOperationCompleted = AddressOf Me.OnSetServerIpOperationCompleted
            End If
            ' The argument array mirrors the blocking call. userState travels with the request,
            ' comes back in the event arguments, and is also what CancelAsync matches against.
            Me.InvokeAsync("SetServerIp", New Object() {strServerName}, Me.SetServerIpOperationCompleted, userState)
        End Sub

        Private Sub OnSetServerIpOperationCompleted(ByVal arg As Object)
            ' SetServerIpCompletedEvent is the event's hidden backing field. When it is Nothing no
            ' handler is attached, so no arguments object is built and the outcome is dropped.
            If (Not (Me.SetServerIpCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands the callback an InvokeCompletedEventArgs. Its Results, Error,
                ' Cancelled and UserState are passed straight into the typed arguments.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetServerIpCompleted(Me, New SetServerIpCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://evletec.cn/GetServerIp", RequestNamespace:="http://evletec.cn/", ResponseNamespace:="http://evletec.cn/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetServerIp(ByVal strServerName As String) As String
            ' Same wire shape as SetServerIp: one name string goes in, and the first reply element
            ' comes out cast to String.
            Dim results() As Object = Me.Invoke("GetServerIp", New Object() {strServerName})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub GetServerIpAsync(ByVal strServerName As String)
            Me.GetServerIpAsync(strServerName, Nothing)
        End Sub

        Public Overloads Sub GetServerIpAsync(ByVal strServerName As String, ByVal userState As Object)
            If (Me.GetServerIpOperationCompleted Is Nothing) Then
                Me.GetServerIpOperationCompleted = AddressOf Me.OnGetServerIpOperationCompleted
            End If
            Me.InvokeAsync("GetServerIp", New Object() {strServerName}, Me.GetServerIpOperationCompleted, userState)
        End Sub

        Private Sub OnGetServerIpOperationCompleted(ByVal arg As Object)
            ' With no subscriber, errors from this call are never seen, because they surface only
            ' through Error or Result inside a handler.
            If (Not (Me.GetServerIpCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetServerIpCompleted(Me, New GetServerIpCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://evletec.cn/HelloWorld", RequestNamespace:="http://evletec.cn/", ResponseNamespace:="http://evletec.cn/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HelloWorld() As String
            ' New Object(-1) {} is a zero-length array, so the request element carries no
            ' parameters.
            Dim results() As Object = Me.Invoke("HelloWorld", New Object(-1) {})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub HelloWorldAsync()
            Me.HelloWorldAsync(Nothing)
        End Sub

        Public Overloads Sub HelloWorldAsync(ByVal userState As Object)
            If (Me.HelloWorldOperationCompleted Is Nothing) Then
                Me.HelloWorldOperationCompleted = AddressOf Me.OnHelloWorldOperationCompleted
            End If
            ' Uses the same empty argument array as the blocking HelloWorld, so both paths send an
            ' identical request.
            Me.InvokeAsync("HelloWorld", New Object(-1) {}, Me.HelloWorldOperationCompleted, userState)
        End Sub

        Private Sub OnHelloWorldOperationCompleted(ByVal arg As Object)
            If (Not (Me.HelloWorldCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent HelloWorldCompleted(Me, New HelloWorldCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://evletec.cn/GetQryResult", RequestNamespace:="http://evletec.cn/", ResponseNamespace:="http://evletec.cn/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetQryResult(ByVal strEnSQL As String, ByVal strEnKind As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The return is marked base64Binary, so the reply holds base64 text that the
            ' serializer turns back into bytes; a 3-byte result travels as 4 characters. Both
            ' inputs go out as plain strings in this order.
            Dim results() As Object = Me.Invoke("GetQryResult", New Object() {strEnSQL, strEnKind})
            Return CType(results(0),Byte())
        End Function

        Public Overloads Sub GetQryResultAsync(ByVal strEnSQL As String, ByVal strEnKind As String)
            Me.GetQryResultAsync(strEnSQL, strEnKind, Nothing)
        End Sub

        Public Overloads Sub GetQryResultAsync(ByVal strEnSQL As String, ByVal strEnKind As String, ByVal userState As Object)
            If (Me.GetQryResultOperationCompleted Is Nothing) Then
                Me.GetQryResultOperationCompleted = AddressOf Me.OnGetQryResultOperationCompleted
            End If
            ' Argument order must match GetQryResult, since values are mapped to message parts by
            ' their position in the array.
            Me.InvokeAsync("GetQryResult", New Object() {strEnSQL, strEnKind}, Me.GetQryResultOperationCompleted, userState)
        End Sub

        Private Sub OnGetQryResultOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetQryResultCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetQryResultCompleted(Me, New GetQryResultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://evletec.cn/GetQryParaResult", RequestNamespace:="http://evletec.cn/", ResponseNamespace:="http://evletec.cn/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetQryParaResult(ByVal strEnSQL As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal bParaValue() As Byte, ByVal strEnKind As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' bParaValue goes out base64-encoded as the middle element. Every 3 bytes become 4
            ' characters, so a 10-byte array is sent as 16 characters including padding.
            Dim results() As Object = Me.Invoke("GetQryParaResult", New Object() {strEnSQL, bParaValue, strEnKind})
            Return CType(results(0),Byte())
        End Function

        Public Overloads Sub GetQryParaResultAsync(ByVal strEnSQL As String, ByVal bParaValue() As Byte, ByVal strEnKind As String)
            Me.GetQryParaResultAsync(strEnSQL, bParaValue, strEnKind, Nothing)
        End Sub

        Public Overloads Sub GetQryParaResultAsync(ByVal strEnSQL As String, ByVal bParaValue() As Byte, ByVal strEnKind As String, ByVal userState As Object)
            If (Me.GetQryParaResultOperationCompleted Is Nothing) Then
                Me.GetQryParaResultOperationCompleted = AddressOf Me.OnGetQryParaResultOperationCompleted
            End If
            ' The three values keep the same positions as in the blocking call; swapping them
            ' would put each value into the wrong message part.
            Me.InvokeAsync("GetQryParaResult", New Object() {strEnSQL, bParaValue, strEnKind}, Me.GetQryParaResultOperationCompleted, userState)
        End Sub

        Private Sub OnGetQryParaResultOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetQryParaResultCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetQryParaResultCompleted(Me, New GetQryParaResultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Forwards to the base class, which cancels the pending call that was started with this
        ''' same userState object.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' Treats an endpoint as local only when its host is localhost, in any letter case, and its
        ''' port is 1024 or above. A null or empty URL gives false.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Parsing throws for a relative or malformed URL. A LocalHost address on port 5000
            ' gives true, while one with no port defaults to 80 for http and gives false.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' SetServerIpCompleted handlers receive the proxy as sender and arguments carrying either the
    ''' string result or the failure.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SetServerIpCompletedEventHandler(ByVal sender As Object, ByVal e As SetServerIpCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetServerIpCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds InvokeCompletedEventArgs.Results as received; Result reads only index 0.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error when
                ' the call failed, or an InvalidOperationException when it was cancelled, so a
                ' failed call never reaches the cast.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetServerIpCompletedEventHandler(ByVal sender As Object, ByVal e As GetServerIpCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetServerIpCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' Reading Result after a failed or cancelled call throws here, so handlers should
                ' check e.Error and e.Cancelled first.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub HelloWorldCompletedEventHandler(ByVal sender As Object, ByVal e As HelloWorldCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class HelloWorldCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' After the error check, the single string returned by HelloWorld is taken from
                ' the first reply element.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' GetQryResultCompleted handlers receive arguments whose Result is the byte array decoded from
    ''' the base64 reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetQryResultCompletedEventHandler(ByVal sender As Object, ByVal e As GetQryResultCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetQryResultCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Element 0 already holds a Byte() decoded by the serializer, not base64 text.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Byte()
            Get
                ' A Nothing first element converts to Nothing, so a missing array comes back as
                ' Nothing rather than an empty array.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetQryParaResultCompletedEventHandler(ByVal sender As Object, ByVal e As GetQryParaResultCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetQryParaResultCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Byte()
            Get
                ' Same checks as GetQryResult: failure or cancellation throws first, otherwise the
                ' first reply element is returned as Byte().
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
End Namespace
