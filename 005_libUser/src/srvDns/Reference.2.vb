' Declares the handler signatures for completion notifications from five asynchronous web-service
' operations, one delegate per operation. Each handler receives the object that raised the event
' as sender and a typed arguments object. That object reports whether the call failed or was
' cancelled, and exposes the operation's return value.
Namespace srvDns

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SetServerIpCompletedEventHandler(ByVal sender As Object, ByVal e As SetServerIpCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetServerIpCompletedEventHandler(ByVal sender As Object, ByVal e As GetServerIpCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub HelloWorldCompletedEventHandler(ByVal sender As Object, ByVal e As HelloWorldCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetQryResultCompletedEventHandler(ByVal sender As Object, ByVal e As GetQryResultCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetQryParaResultCompletedEventHandler(ByVal sender As Object, ByVal e As GetQryParaResultCompletedEventArgs)

End Namespace
