' SQL Server stand-in for the project (stubs/SqlServer). No SQL Server can be had on these machines, so this
' small console program listens on 127.0.0.1 for Mono's System.Data.SqlClient (TDS 7.x), and runs the
' project's T-SQL on SQLite through Mono.Data.Sqlite, one SQLite file per database name in a data folder.
' It translates only the dialect the project sends; every result comes from the SQLite data.
'   mono SqlServer.exe [--port N] [--data DIR]      (defaults: port 1433, data folder ./sqldata)
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Mono.Data.Sqlite


    Public Module Program
        Public Function Main(args As String()) As Integer
            Dim port = 1433
            Dim dataDir = "sqldata"
            For i = 0 To args.Length - 1
                If args(i) = "--port" AndAlso i + 1 < args.Length Then port = Integer.Parse(args(i + 1))
                If args(i) = "--data" AndAlso i + 1 < args.Length Then dataDir = args(i + 1)
            Next
            dataDir = IO.Path.GetFullPath(dataDir)
            IO.Directory.CreateDirectory(dataDir)
            For Each t In {GetType(CollationCi), GetType(FnAdd), GetType(FnLen), GetType(FnLeft), GetType(FnRight), GetType(FnPatindex), GetType(FnCharindex)}
                SqliteFunction.RegisterFunction(t)
            Next
            Dim listener As New TcpListener(IPAddress.Loopback, port)
            listener.Start()
            Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & port & ", data in " & dataDir)
            While True
                Dim c = listener.AcceptTcpClient()
                Dim th As New Thread(Sub()
                                         Try
                                             Call New TdsSession(c, dataDir).Run()
                                         Catch ex As Exception
                                             Console.Error.WriteLine("session ended: " & ex.Message)
                                         End Try
                                     End Sub) With {.IsBackground = True}
                th.Start()
            End While
            Return 0
        End Function
    End Module
