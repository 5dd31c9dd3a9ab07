Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Starts the web stand-ins the tests need, once per test run, and stops them when the test process ends:
''' the SOAP stand-in (stubs/WebServices, built before the tests by the ProjectReference in Tests.vbproj),
''' run with mono on a free port with a fresh SMS outbox file, and the SMTP sink (Debian's python3-aiosmtpd,
''' handler Mailbox) on a free port writing each mail as a file into a fresh Maildir folder.
'''   WebServers.SoapUrl(asmx)   "http://127.0.0.1:port/service/" &amp; asmx (starts the SOAP stand-in)
'''   WebServers.SmsOutbox       the outbox file (one line per SMS receiver)
'''   WebServers.SmtpPort        the SMTP port on 127.0.0.1 (starts the sink)
'''   WebServers.MailFiles()     the mail files received so far (Maildir new/)
''' </summary>
Public NotInheritable Class WebServers
    ''' <summary>
    ''' Guards the process fields, the ports and the creation of the temp folder.
    ''' </summary>
    Private Shared ReadOnly gate As New Object
    Private Shared soapProc As Process
    Private Shared smtpProc As Process
    Private Shared soapPortValue As Integer
    Private Shared smtpPortValue As Integer
    Private Shared dirValue As String

    ''' <summary>
    ''' Only shared members, so there are no instances.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared Function SoapUrl(asmx As String) As String
        EnsureSoap()
        Return "http://127.0.0.1:" & soapPortValue & "/service/" & asmx
    End Function

    Public Shared ReadOnly Property SmsOutbox As String
        Get
            ' Ensures the SOAP process is running with this outbox path as its argument before the
            ' path is handed out.
            EnsureSoap()
            Return Path.Combine(TempDir, "sms_outbox.txt")
        End Get
    End Property

    Public Shared ReadOnly Property SmtpPort As Integer
        Get
            EnsureSmtp()
            Return smtpPortValue
        End Get
    End Property

    Public Shared Function MailFiles() As String()
        EnsureSmtp()
        Dim d = Path.Combine(TempDir, "mail", "new")
        ' new/ appears only with the first mail, so before that the result is empty.
        If Not Directory.Exists(d) Then Return New String() {}
        Return Directory.GetFiles(d)
    End Function

    Private Shared ReadOnly Property TempDir As String
        Get
            SyncLock gate
                ' Created once per test process on first use. The exit handlers are added in the
                ' same step, so they are registered once.
                If dirValue Is Nothing Then
                    dirValue = Path.Combine(Path.GetTempPath(), "webstub-" & Guid.NewGuid().ToString("N").Substring(0, 8))
                    Directory.CreateDirectory(dirValue)
                    AddHandler AppDomain.CurrentDomain.ProcessExit, AddressOf StopAll
                    AddHandler AppDomain.CurrentDomain.DomainUnload, AddressOf StopAll
                End If
                Return dirValue
            End SyncLock
        End Get
    End Property

    Private Shared Function StubExe() As String
        Dim dir = Path.Combine(TestServers.RepoRoot, "stubs", "WebServices", "bin")
        ' Searches every build output under bin and takes the most recently written
        ' WebServices.exe.
        Dim found = If(Directory.Exists(dir), Directory.GetFiles(dir, "WebServices.exe", SearchOption.AllDirectories).OrderByDescending(Function(f) File.GetLastWriteTimeUtc(f)).FirstOrDefault(), Nothing)
        If found Is Nothing Then Throw New FileNotFoundException("Build stubs/WebServices first (dotnet build stubs/WebServices/WebServices.vbproj)")
        Return found
    End Function

    Private Shared Function FreePort() As Integer
        ' Port 0 lets the OS pick a free loopback port. The listener is stopped so the child
        ' process can bind it.
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim p = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return p
    End Function

    Private Shared Function Start(file As String, args As String, port As Integer, name As String) As Process
        Dim psi As New ProcessStartInfo(file, args) With {
            .UseShellExecute = False, .CreateNoWindow = True, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Dim p = Process.Start(psi)
        ' Standard output is read and dropped so its pipe never fills and blocks the child. Errors
        ' are echoed with the process name.
        AddHandler p.OutputDataReceived, Sub(s, e) Return
        AddHandler p.ErrorDataReceived, Sub(s, e) If e.Data IsNot Nothing Then Console.Error.WriteLine("[" & name & "] " & e.Data)
        p.BeginOutputReadLine()
        p.BeginErrorReadLine()
        Dim deadline = DateTime.Now.AddSeconds(30)
        ' Ready means a TCP connect on the port succeeds. An early exit reports the exit code;
        ' after 30 seconds the process is killed and a timeout is thrown.
        Do
            If p.HasExited Then Throw New InvalidOperationException(name & " exited with code " & p.ExitCode)
            Try
                Using c As New TcpClient()
                    c.Connect(IPAddress.Loopback, port)
                End Using
                Return p
            Catch ex As SocketException
                If DateTime.Now > deadline Then
                    p.Kill()
                    Throw New TimeoutException(name & " did not accept on port " & port)
                End If
                Threading.Thread.Sleep(100)
            End Try
        Loop
    End Function

    Private Shared Sub EnsureSoap()
        ' TempDir is read before taking the lock; it takes the same lock itself.
        Dim d = TempDir
        SyncLock gate
            ' A process that has exited is started again, possibly on a new port, so callers read
            ' the URL or port after this call.
            If soapProc IsNot Nothing AndAlso Not soapProc.HasExited Then Return
            Dim port = FreePort()
            soapProc = Start("mono", """" & StubExe() & """ " & port & " """ & Path.Combine(d, "sms_outbox.txt") & """", port, "soap stand-in")
            soapPortValue = port
        End SyncLock
    End Sub

    Private Shared Sub EnsureSmtp()
        Dim d = TempDir
        SyncLock gate
            If smtpProc IsNot Nothing AndAlso Not smtpProc.HasExited Then Return
            Dim port = FreePort()
            Dim py = If(File.Exists("/usr/bin/python3"), "/usr/bin/python3", "python3")
            ' -n keeps aiosmtpd from changing user. The Mailbox handler writes each mail as a file
            ' under mail.
            smtpProc = Start(py, "-m aiosmtpd -n -l 127.0.0.1:" & port & " -c aiosmtpd.handlers.Mailbox """ & Path.Combine(d, "mail") & """", port, "smtp sink")
            smtpPortValue = port
        End SyncLock
    End Sub

    ''' <summary>
    ''' May run on both ProcessExit and DomainUnload. Each process gets up to 2 seconds to exit, and
    ''' errors are ignored, so a second run, or a folder already gone, does not throw.
    ''' </summary>
    Private Shared Sub StopAll(sender As Object, e As EventArgs)
        SyncLock gate
            For Each p In {soapProc, smtpProc}
                Try
                    If p IsNot Nothing AndAlso Not p.HasExited Then p.Kill()
                    If p IsNot Nothing Then p.WaitForExit(2000)
                Catch ex As Exception
                End Try
            Next
            soapProc = Nothing
            smtpProc = Nothing
            Try
                If dirValue IsNot Nothing Then Directory.Delete(dirValue, True)
            Catch ex As Exception
            End Try
        End SyncLock
    End Sub
End Class
