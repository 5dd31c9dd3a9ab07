Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Starts the stand-in servers the tests need, once per test run, and stops them when the test process ends.
''' SQL Server: the built stubs/SqlServer exe (built before the tests by the ProjectReference in Tests.vbproj),
''' run with mono on a free port of 127.0.0.1 with a fresh temporary data folder.
'''   TestServers.SqlPort                   the port (starts the stand-in on first use)
'''   TestServers.SqlServer                 "127.0.0.1,port", the server name for clsTSql.ConnToSQLServer / frmDBSetup
'''   TestServers.ConnectionString(db)      a SqlClient connection string for database db (created on first login)
'''   TestServers.NewDatabaseName(prefix)   a database name no other test uses
'''   TestServers.SqlDataDir                the folder holding one SQLite file per database
'''   TestServers.RepoRoot                  the checkout root (the folder holding Directory.Build.props)
''' </summary>
Public NotInheritable Class TestServers
    Private Shared ReadOnly gate As New Object
    Private Shared sqlProc As Process
    Private Shared sqlPortValue As Integer
    Private Shared sqlDataValue As String

    Private Sub New()
    End Sub

    ''' <summary>The checkout root: the first folder above the test assembly holding Directory.Build.props.</summary>
    Public Shared ReadOnly Property RepoRoot As String
        Get
            For Each start In {Path.GetDirectoryName(GetType(TestServers).Assembly.Location), AppDomain.CurrentDomain.BaseDirectory, Directory.GetCurrentDirectory()}
                Dim d = If(String.IsNullOrEmpty(start), Nothing, New DirectoryInfo(start))
                While d IsNot Nothing
                    If File.Exists(Path.Combine(d.FullName, "Directory.Build.props")) Then Return d.FullName
                    d = d.Parent
                End While
            Next
            Throw New InvalidOperationException("Directory.Build.props not found above the test assembly")
        End Get
    End Property

    Public Shared ReadOnly Property SqlPort As Integer
        Get
            EnsureSqlServer()
            Return sqlPortValue
        End Get
    End Property

    Public Shared ReadOnly Property SqlServer As String
        Get
            Return "127.0.0.1," & SqlPort
        End Get
    End Property

    Public Shared ReadOnly Property SqlDataDir As String
        Get
            EnsureSqlServer()
            Return sqlDataValue
        End Get
    End Property

    Public Shared Function ConnectionString(dbName As String) As String
        Return "Data Source=" & SqlServer & ";Initial Catalog=" & dbName & ";User ID=sa;Password=stub;Connect Timeout=30"
    End Function

    Public Shared Function NewDatabaseName(prefix As String) As String
        Return prefix & "_" & Guid.NewGuid().ToString("N").Substring(0, 10)
    End Function

    Private Shared Function StubExe() As String
        Dim dir = Path.Combine(RepoRoot, "stubs", "SqlServer", "bin")
        Dim own = If(GetType(TestServers).Assembly.Location.Replace("\"c, "/"c).Contains("/Release/"), "Release", "Debug")
        Dim exe = Path.Combine(dir, own, "net48", "SqlServer.exe")
        If File.Exists(exe) Then Return exe
        Dim found = If(Directory.Exists(dir), Directory.GetFiles(dir, "SqlServer.exe", SearchOption.AllDirectories).OrderByDescending(Function(f) File.GetLastWriteTimeUtc(f)).FirstOrDefault(), Nothing)
        If found Is Nothing Then Throw New FileNotFoundException("Build stubs/SqlServer first (dotnet build stubs/SqlServer/SqlServer.vbproj)", exe)
        Return found
    End Function

    Private Shared Function FreePort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim p = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return p
    End Function

    Private Shared Sub EnsureSqlServer()
        SyncLock gate
            If sqlProc IsNot Nothing AndAlso Not sqlProc.HasExited Then Return
            Dim exe = StubExe()
            Dim port = FreePort()
            Dim data = Path.Combine(Path.GetTempPath(), "sqlstub-" & Guid.NewGuid().ToString("N").Substring(0, 8))
            Directory.CreateDirectory(data)
            Dim psi As New ProcessStartInfo("mono", """" & exe & """ --port " & port & " --data """ & data & """") With {
                .UseShellExecute = False, .CreateNoWindow = True, .RedirectStandardOutput = True, .RedirectStandardError = True}
            Dim p = Process.Start(psi)
            AddHandler p.OutputDataReceived, Sub(s, e) Return
            AddHandler p.ErrorDataReceived, Sub(s, e) If e.Data IsNot Nothing Then Console.Error.WriteLine("[sql stand-in] " & e.Data)
            p.BeginOutputReadLine()
            p.BeginErrorReadLine()
            Dim deadline = DateTime.Now.AddSeconds(30)
            Do
                If p.HasExited Then Throw New InvalidOperationException("SQL Server stand-in exited with code " & p.ExitCode)
                Try
                    Using c As New TcpClient()
                        c.Connect(IPAddress.Loopback, port)
                    End Using
                    Exit Do
                Catch ex As SocketException
                    If DateTime.Now > deadline Then
                        p.Kill()
                        Throw New TimeoutException("SQL Server stand-in did not accept on port " & port)
                    End If
                    Threading.Thread.Sleep(100)
                End Try
            Loop
            sqlProc = p
            sqlPortValue = port
            sqlDataValue = data
            AddHandler AppDomain.CurrentDomain.ProcessExit, AddressOf StopAll
            AddHandler AppDomain.CurrentDomain.DomainUnload, AddressOf StopAll
        End SyncLock
    End Sub

    Private Shared Sub StopAll(sender As Object, e As EventArgs)
        SyncLock gate
            If sqlProc IsNot Nothing Then
                Try
                    If Not sqlProc.HasExited Then sqlProc.Kill()
                    sqlProc.WaitForExit(2000)
                Catch ex As Exception
                End Try
                sqlProc = Nothing
                Try
                    Directory.Delete(sqlDataValue, True)
                Catch ex As Exception
                End Try
            End If
        End SyncLock
    End Sub
End Class
