' Stand-in for the SOAP web services of the program (stubs/WebServices). The real SMS service
' (s_Sms.asmx, called through the proxy libUser.srvSms.S_SMS, in its namespace) cannot be had here, so
' this small console program listens on 127.0.0.1 and answers its one operation the program calls:
'   SendSms(strVVID, strVVPWD, strSendTo, strMsg) -> String
' Each receiver in strSendTo ("," or ";" separated) gets one line in the outbox file:
'   time <TAB> sender VV number <TAB> receiver <TAB> message
' and the answer is the text the callers show ("发送成功N条" or why not). Any other operation is
' answered with a SOAP fault.
'   mono WebServices.exe PORT OUTBOX-FILE        (e.g. mono WebServices.exe 8731 sms_outbox.txt)
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml

Public Module Program

    Private strOutbox As String
    Private ReadOnly lockOutbox As New Object

    Public Function Main(args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: WebServices.exe PORT OUTBOX-FILE")
            Return 2
        End If
        Dim port As Integer = Integer.Parse(args(0))
        strOutbox = Path.GetFullPath(args(1))
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("SOAP stand-in listening on http://127.0.0.1:" & port & "/, SMS outbox " & strOutbox)
        While True
            Dim ctx As HttpListenerContext = listener.GetContext()
            Threading.ThreadPool.QueueUserWorkItem(Sub() Answer(ctx))
        End While
        Return 0
    End Function

    Private Sub Answer(ctx As HttpListenerContext)
        Dim strReply As String
        Dim iStatus As Integer = 200
        Try
            Dim doc As New XmlDocument
            Using sr As New StreamReader(ctx.Request.InputStream, Encoding.UTF8)
                doc.LoadXml(sr.ReadToEnd())
            End Using
            Dim body As XmlNode = doc.DocumentElement.Item("Body", "http://schemas.xmlsoap.org/soap/envelope/")
            Dim op As XmlElement = Nothing
            For Each n As XmlNode In body.ChildNodes
                If TypeOf n Is XmlElement Then op = CType(n, XmlElement) : Exit For
            Next
            Select Case op.LocalName
                Case "SendSms"
                    strReply = Result(op, SendSms(Arg(op, "strVVID"), Arg(op, "strSendTo"), Arg(op, "strMsg")))
                Case Else
                    Throw New InvalidOperationException("没有这个操作: " & op.LocalName)
            End Select
        Catch ex As Exception
            iStatus = 500
            strReply = Envelope("<soap:Fault><faultcode>soap:Server</faultcode><faultstring>" & SecurityElement(ex.Message) & "</faultstring></soap:Fault>")
        End Try
        Try
            Dim b() As Byte = Encoding.UTF8.GetBytes(strReply)
            ctx.Response.StatusCode = iStatus
            ctx.Response.ContentType = "text/xml; charset=utf-8"
            ctx.Response.ContentLength64 = b.Length
            ctx.Response.OutputStream.Write(b, 0, b.Length)
            ctx.Response.Close()
        Catch ex As Exception
            Console.Error.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>One outbox line per receiver.</summary>
    Private Function SendSms(strVVId As String, strSendTo As String, strMsg As String) As String
        Dim lst As New List(Of String)
        For Each s As String In strSendTo.Split(New Char() {","c, ";"c})
            If s.Trim <> "" Then lst.Add(s.Trim)
        Next
        If lst.Count = 0 Then Return "发送失败:没有接收号码"
        Dim strText As String = strMsg.Replace(vbCr, " ").Replace(vbLf, " ").Replace(vbTab, " ")
        Dim sb As New StringBuilder
        For Each strTo As String In lst
            sb.Append(Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & strVVId & vbTab & strTo & vbTab & strText & vbLf)
        Next
        SyncLock lockOutbox
            File.AppendAllText(strOutbox, sb.ToString, New UTF8Encoding(False))
        End SyncLock
        Return "发送成功" & lst.Count & "条"
    End Function

    Private Function Arg(op As XmlElement, strName As String) As String
        For Each n As XmlNode In op.ChildNodes
            If n.LocalName = strName Then Return n.InnerText
        Next
        Return ""
    End Function

    ''' <summary>The wrapped document/literal answer, in the namespace of the request.</summary>
    Private Function Result(op As XmlElement, strValue As String) As String
        Return Envelope("<" & op.LocalName & "Response xmlns=""" & op.NamespaceURI & """><" & op.LocalName & "Result>" & SecurityElement(strValue) & "</" & op.LocalName & "Result></" & op.LocalName & "Response>")
    End Function

    Private Function Envelope(strBody As String) As String
        Return "<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema""><soap:Body>" & strBody & "</soap:Body></soap:Envelope>"
    End Function

    Private Function SecurityElement(s As String) As String
        Return System.Security.SecurityElement.Escape(If(s, ""))
    End Function

End Module
