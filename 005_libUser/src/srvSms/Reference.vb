' Client for a remote SOAP operation, SendSms, which takes four strings and returns a string. It
' can be called as a blocking call or through the event-based asynchronous pattern. The
' asynchronous path runs from SendSmsAsync through InvokeAsync to the cached
' OnSendSmsOperationCompleted callback, which raises SendSmsCompleted with a
' SendSmsCompletedEventArgs. The endpoint comes from application settings. The Url and
' UseDefaultCredentials overrides share one flag so that credentials switched on automatically for
' a localhost endpoint are switched off when the URL moves elsewhere.
Namespace srvSms

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="S_SMSSoap", [Namespace]:="http://evletec.cn/")>  _
    Public Class S_SMS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Created on the first asynchronous call and reused afterwards, so every SendSmsAsync
        ''' passes the same delegate.
        ''' </summary>
        Private SendSmsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Is false only while default credentials were enabled automatically by the constructor,
        ''' and any assignment through UseDefaultCredentials makes it true.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' Order matters: UseDefaultCredentials sets the flag to true, so the flag must be reset to
        ''' false afterwards to mark the choice as automatic.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.libUser_srvSms_S_SMS
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are cleared only when moving from a localhost endpoint to a
                ' non-local one and the caller never chose them; a caller's own setting is kept.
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
                ' Any assignment counts as the caller's decision, which makes the Url setter leave
                ' it alone from then on.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        Public Event SendSmsCompleted As SendSmsCompletedEventHandler

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://evletec.cn/SendSms", RequestNamespace:="http://evletec.cn/", ResponseNamespace:="http://evletec.cn/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendSms(ByVal strVVID As String, ByVal strVVPWD As String, ByVal strSendTo As String, ByVal strMsg As String) As String
            ' Invoke sends the four values in this order as the wrapped request and blocks until
            ' the reply arrives. The first reply element is the string result, and a SOAP fault is
            ' thrown from here.
            Dim results() As Object = Me.Invoke("SendSms", New Object() {strVVID, strVVPWD, strSendTo, strMsg})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub SendSmsAsync(ByVal strVVID As String, ByVal strVVPWD As String, ByVal strSendTo As String, ByVal strMsg As String)
            Me.SendSmsAsync(strVVID, strVVPWD, strSendTo, strMsg, Nothing)
        End Sub

        Public Overloads Sub SendSmsAsync(ByVal strVVID As String, ByVal strVVPWD As String, ByVal strSendTo As String, ByVal strMsg As String, ByVal userState As Object)
            ' The callback is built lazily once, and every later asynchronous call reuses it.
            If (Me.SendSmsOperationCompleted Is Nothing) Then
                Me.SendSmsOperationCompleted = AddressOf Me.OnSendSmsOperationCompleted
            End If
            Me.InvokeAsync("SendSms", New Object() {strVVID, strVVPWD, strSendTo, strMsg}, Me.SendSmsOperationCompleted, userState)
        End Sub

        Private Sub OnSendSmsOperationCompleted(ByVal arg As Object)
            ' When no handler is attached nothing is raised, so the outcome of the call is
            ' discarded.
            If (Not (Me.SendSmsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendSmsCompleted(Me, New SendSmsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' The Uri constructor throws for a relative or malformed URL. A LocalHost address on
            ' port 8080 gives true, while one with no port defaults to 80 for http and gives
            ' false.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendSmsCompletedEventHandler(ByVal sender As Object, ByVal e As SendSmsCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SendSmsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' Throws a TargetInvocationException wrapping the error if the call failed, or an
                ' InvalidOperationException if it was cancelled, before the cast is reached.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
End Namespace
