' Part of the SQL Server stand-in (stubs/SqlServer): one client connection speaking TDS 7.x as Mono's
' System.Data.SqlClient needs it (pre-login without encryption, LOGIN7, SQL batch, RPC sp_executesql,
' transaction manager requests, attention), answering with COLMETADATA/ROW/DONE/ERROR tokens.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text


    ''' <summary>
    ''' Serves one TCP client over TDS. Each incoming message is dispatched by its packet type, and
    ''' the reply tokens are collected in a buffer that is sent as packets of at most 4096 bytes.
    ''' Queries go to a StubDatabase, which reports results back through the IResultSink members,
    ''' and any exception becomes an error token without closing the session.
    ''' </summary>
    Public Class TdsSession
        Implements IResultSink

        Private Shared ReadOnly Collation As Byte() = {&H4, &H8, &HD0, &H0, &H0}   ' Chinese_PRC_CI_AS
        Private Const PacketSize As Integer = 4096

        Private ReadOnly client As TcpClient
        Private ReadOnly stream As NetworkStream
        Private ReadOnly db As StubDatabase
        Private loginDb As String = "master"
        Private outBuf As MemoryStream
        Private bw As BinaryWriter
        Private inProc As Boolean
        Private lastDoneStatusPos As Long = -1
        Private tranId As Long

        Public Sub New(c As TcpClient, dataDir As String)
            client = c
            client.NoDelay = True
            stream = c.GetStream()
            db = New StubDatabase(dataDir)
        End Sub

        Public Sub Run()
            Try
                While True
                    Dim type As Byte, status As Byte
                    Dim payload = ReadMessage(type, status)
                    If payload Is Nothing Then Exit While
                    BeginReply()
                    Try
                        If (status And &H8) <> 0 OrElse (status And &H10) <> 0 Then ResetSession()
                        Select Case type
                            Case 18 : PreLogin()
                            Case 16 : Login(payload)
                            Case 1 : Batch(payload)
                            Case 3 : Rpc(payload)
                            Case 14 : TransactionRequest(payload)
                            ' An attention only gets a DONE with the attention bit set. Unlike SQL
                            ' Server, nothing is cancelled here, because each request has already
                            ' run to completion before the next message is read.
                            Case 6 : WriteDone(&HFD, &H20, 0, 0)
                            Case Else : WriteDone(&HFD, 0, 0, 0)
                        End Select
                    Catch ex As Exception
                        ' every failure of a request goes back as an error token; the session stays open
                        Dim e = StubDatabase.MapError(ex)
                        WriteError(e.Number, e.Class, e.Message)
                        WriteDone(If(inProc, &HFE, &HFD), &H2, 0, 0)
                    End Try
                    SendReply(If(type = 18, CByte(18), CByte(4)))
                End While
            Catch ex As Exception
                ' the client went away (or the socket failed): end this session only
            Finally
                db.Close()
                client.Close()
            End Try
        End Sub

        Private Sub ResetSession()
            If db.Conn IsNot Nothing Then
                If db.Tr.TranCount > 0 Then
                    Try
                        Using cmd = db.Conn.CreateCommand()
                            cmd.CommandText = "ROLLBACK"
                            cmd.ExecuteNonQuery()
                        End Using
                    Catch ex As Exception
                    End Try
                    db.Tr.TranCount = 0
                End If
                If Not String.Equals(db.Name, loginDb, StringComparison.OrdinalIgnoreCase) Then db.Open(loginDb)
            End If
            db.FmtOnly = False
            db.NoCount = False
        End Sub

        ' ---- packets ----
        Private Function ReadExact(n As Integer) As Byte()
            Dim b(n - 1) As Byte
            Dim got = 0
            While got < n
                Dim r = stream.Read(b, got, n - got)
                If r <= 0 Then Return Nothing
                got += r
            End While
            Return b
        End Function

        Private Function ReadMessage(ByRef type As Byte, ByRef status As Byte) As Byte()
            Dim ms As New MemoryStream()
            Dim first = True
            While True
                Dim h = ReadExact(8)
                If h Is Nothing Then Return Nothing
                If first Then type = h(0) : status = h(1) : first = False
                Dim len = (CInt(h(2)) << 8) Or h(3)
                If len > 8 Then
                    Dim body = ReadExact(len - 8)
                    If body Is Nothing Then Return Nothing
                    ms.Write(body, 0, body.Length)
                End If
                If (h(1) And 1) <> 0 Then Exit While
            End While
            Return ms.ToArray()
        End Function

        Private Sub BeginReply()
            outBuf = New MemoryStream()
            bw = New BinaryWriter(outBuf)
            lastDoneStatusPos = -1
            inProc = False
        End Sub

        Private Sub SendReply(type As Byte)
            bw.Flush()
            Dim data = outBuf.ToArray()
            Dim pos = 0, id As Byte = 1
            Do
                Dim chunk = Math.Min(PacketSize - 8, data.Length - pos)
                Dim last = pos + chunk >= data.Length
                Dim h As Byte() = {type, CByte(If(last, 1, 0)), CByte((chunk + 8) >> 8), CByte((chunk + 8) And &HFF), 0, 0, id, 0}
                stream.Write(h, 0, 8)
                stream.Write(data, pos, chunk)
                pos += chunk
                id = CByte((id + 1) Mod 256)
                If last Then Exit Do
            Loop
            stream.Flush()
        End Sub

        ' ---- token writers ----
        Private Sub WriteBVarchar(s As String)
            bw.Write(CByte(s.Length))
            bw.Write(Encoding.Unicode.GetBytes(s))
        End Sub

        Private Sub WriteUsVarchar(s As String)
            bw.Write(CUShort(s.Length))
            bw.Write(Encoding.Unicode.GetBytes(s))
        End Sub

        Private Sub WriteDone(token As Byte, status As UShort, curCmd As UShort, count As Long)
            If lastDoneStatusPos >= 0 Then
                ' the earlier DONE is followed by more: set its MORE bit
                bw.Flush()
                Dim here = outBuf.Position
                outBuf.Position = lastDoneStatusPos
                Dim b = outBuf.ReadByte()
                outBuf.Position = lastDoneStatusPos
                outBuf.WriteByte(CByte(b Or 1))
                outBuf.Position = here
            End If
            bw.Write(token)
            bw.Flush()
            lastDoneStatusPos = outBuf.Position
            bw.Write(status)
            bw.Write(curCmd)
            bw.Write(count)
        End Sub

        Private Sub WriteError(number As Integer, cls As Byte, msg As String)
            Dim server = "127.0.0.1"
            bw.Write(CByte(&HAA))
            bw.Write(CUShort(4 + 1 + 1 + 2 + msg.Length * 2 + 1 + server.Length * 2 + 1 + 0 + 4))
            bw.Write(number)
            bw.Write(CByte(1))
            bw.Write(cls)
            WriteUsVarchar(msg)
            WriteBVarchar(server)
            WriteBVarchar("")
            bw.Write(1)
        End Sub

        Private Sub WriteEnvChange(type As Byte, newVal As Byte(), oldVal As Byte())
            bw.Write(CByte(&HE3))
            bw.Write(CUShort(1 + 1 + newVal.Length + 1 + oldVal.Length))
            bw.Write(type)
            bw.Write(CByte(newVal.Length)) : bw.Write(newVal)
            bw.Write(CByte(oldVal.Length)) : bw.Write(oldVal)
        End Sub

        Private Sub WriteEnvChangeString(type As Byte, newVal As String, oldVal As String)
            bw.Write(CByte(&HE3))
            bw.Write(CUShort(1 + 1 + newVal.Length * 2 + 1 + oldVal.Length * 2))
            bw.Write(type)
            WriteBVarchar(newVal)
            WriteBVarchar(oldVal)
        End Sub

        ' ---- pre-login and login ----
        Private Sub PreLogin()
            Dim version As Byte() = {10, 0, 6, &H40, 0, 0}
            ' Encryption is always answered as not supported, whatever the client asks, unlike SQL
            ' Server, which can negotiate TLS at this step.
            Dim opts = {(CByte(0), version), (CByte(1), New Byte() {2}), (CByte(2), New Byte() {0}), (CByte(3), New Byte() {}), (CByte(4), New Byte() {0})}
            Dim offset = opts.Length * 5 + 1
            For Each o In opts
                bw.Write(o.Item1)
                bw.Write(CByte(offset >> 8)) : bw.Write(CByte(offset And &HFF))
                bw.Write(CByte(o.Item2.Length >> 8)) : bw.Write(CByte(o.Item2.Length And &HFF))
                offset += o.Item2.Length
            Next
            bw.Write(CByte(&HFF))
            For Each o In opts
                bw.Write(o.Item2)
            Next
        End Sub

        Private Shared Function LoginString(p As Byte(), at As Integer) As String
            Dim ib = BitConverter.ToUInt16(p, at), cch = BitConverter.ToUInt16(p, at + 2)
            If cch = 0 OrElse ib + cch * 2 > p.Length Then Return ""
            Return Encoding.Unicode.GetString(p, ib, cch * 2)
        End Function

        Private Sub Login(p As Byte())
            ' Only the database name is read from LOGIN7. The user name and password are ignored,
            ' so any login succeeds, unlike SQL Server, which authenticates the client.
            Dim dbName = LoginString(p, 68)
            If dbName = "" Then dbName = "master"
            loginDb = dbName
            db.Open(dbName)
            WriteEnvChangeString(1, dbName, "master")
            WriteEnvChange(7, Collation, New Byte() {})
            ' LOGINACK
            Dim prog = "Microsoft SQL Server"
            bw.Write(CByte(&HAD))
            bw.Write(CUShort(1 + 4 + 1 + prog.Length * 2 + 4))
            bw.Write(CByte(1))
            ' The same fixed TDS and server version bytes are reported whatever version the client
            ' requested.
            bw.Write(New Byte() {&H74, 0, 0, 4})
            WriteBVarchar(prog)
            bw.Write(New Byte() {10, 0, 6, &H40})
            WriteDone(&HFD, 0, 0, 0)
        End Sub

        ' ---- requests ----
        Private Shared Function SkipHeaders(p As Byte()) As Integer
            If p.Length < 4 Then Return 0
            Dim total = BitConverter.ToInt32(p, 0)
            If total >= 4 AndAlso total <= p.Length AndAlso total < 1000 Then Return total
            Return 0
        End Function

        Private Sub Batch(p As Byte())
            Dim off = SkipHeaders(p)
            Dim sql = Encoding.Unicode.GetString(p, off, p.Length - off)
            RunBatch(sql, Nothing)
        End Sub

        Private Sub RunBatch(sql As String, params As List(Of KeyValuePair(Of String, Object)))
            If db.Conn Is Nothing Then db.Open(loginDb)
            db.ExecuteBatch(sql, params, Me)
            If lastDoneStatusPos < 0 Then WriteDone(&HFD, 0, 0, 0)
        End Sub

        Private Sub Rpc(p As Byte())
            Dim r As New BinaryReader(New MemoryStream(p))
            r.BaseStream.Position = SkipHeaders(p)
            Dim nameLen = r.ReadUInt16()
            Dim procName As String
            If nameLen = &HFFFF Then
                Dim id = r.ReadUInt16()
                procName = If(id = 10, "sp_executesql", "#" & id)
            Else
                procName = Encoding.Unicode.GetString(r.ReadBytes(nameLen * 2))
            End If
            r.ReadUInt16() ' option flags
            Dim ps As New List(Of KeyValuePair(Of String, Object))
            While r.BaseStream.Position < r.BaseStream.Length
                Dim b = r.ReadByte()
                If b = &H80 OrElse b = &HFF Then Exit While
                Dim pname = Encoding.Unicode.GetString(r.ReadBytes(b * 2))
                r.ReadByte() ' status
                ps.Add(New KeyValuePair(Of String, Object)(pname, TdsValues.ReadParam(r)))
            End While
            inProc = True
            ' Only sp_executesql is run. Any other procedure name or numeric id fails with error
            ' 2812, even where SQL Server has that procedure.
            If Not procName.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                Throw New StubSqlException(2812, "Could not find stored procedure '" & procName & "'.")
            End If
            If ps.Count = 0 Then Throw New StubSqlException(201, "Procedure or function 'sp_executesql' expects parameter '@statement', which was not supplied.")
            Dim sql = Convert.ToString(ps(0).Value)
            Dim values = ps.Skip(2).Select(Function(kv) New KeyValuePair(Of String, Object)(kv.Key, TdsValues.ToSqlite(kv.Value))).ToList()
            If ps.Count = 2 AndAlso Not Convert.ToString(ps(1).Value).TrimStart().StartsWith("@") Then values = New List(Of KeyValuePair(Of String, Object))
            ' parameters named in the declarations but sent without a name take the declared names in order
            If ps.Count > 1 Then
                Dim decl = Convert.ToString(ps(1).Value)
                Dim declNames = Text.RegularExpressions.Regex.Matches(decl, "@[^\s,]+").Cast(Of Text.RegularExpressions.Match)().Select(Function(m) m.Value).ToList()
                For q = 0 To values.Count - 1
                    If String.IsNullOrEmpty(values(q).Key) AndAlso q < declNames.Count Then values(q) = New KeyValuePair(Of String, Object)(declNames(q), values(q).Value)
                Next
            End If
            db.ExecuteBatch(sql, values, Me)
            bw.Write(CByte(&H79)) : bw.Write(0)
            WriteDone(&HFE, 0, &HE0, 0)
        End Sub

        Private Sub TransactionRequest(p As Byte())
            Dim off = SkipHeaders(p)
            Dim req = BitConverter.ToUInt16(p, off)
            If db.Conn Is Nothing Then db.Open(loginDb)
            Dim run = Sub(sql As String)
                          Using cmd = db.Conn.CreateCommand()
                              cmd.CommandText = sql
                              cmd.ExecuteNonQuery()
                          End Using
                      End Sub
            Select Case req
                Case 5 ' begin
                    If db.Tr.TranCount = 0 Then run("BEGIN IMMEDIATE")
                    db.Tr.TranCount += 1
                    tranId += 1
                    WriteEnvChange(8, BitConverter.GetBytes(tranId), New Byte() {})
                Case 7 ' commit
                    If db.Tr.TranCount > 0 Then
                        db.Tr.TranCount -= 1
                        If db.Tr.TranCount = 0 Then run("COMMIT")
                    End If
                    WriteEnvChange(9, New Byte() {}, BitConverter.GetBytes(tranId))
                Case 8 ' rollback
                    If db.Tr.TranCount > 0 Then run("ROLLBACK")
                    db.Tr.TranCount = 0
                    WriteEnvChange(10, New Byte() {}, BitConverter.GetBytes(tranId))
            End Select
            WriteDone(&HFD, 0, 0, 0)
        End Sub

        ' ---- IResultSink ----
        Public Sub ResultSet(cols As List(Of ResultColumn), rows As List(Of Object())) Implements IResultSink.ResultSet
            bw.Write(CByte(&H81))
            bw.Write(CUShort(cols.Count))
            For Each c In cols
                bw.Write(0)                  ' user type
                ' Every column is flagged nullable and updatable with user type 0, whatever its
                ' source, whereas SQL Server reports each column's real nullability.
                bw.Write(CUShort(&H9))       ' nullable, updatable
                TdsValues.WriteTypeInfo(bw, c.Type, Collation)
                WriteBVarchar(If(c.Name, ""))
            Next
            For Each row In rows
                bw.Write(CByte(&HD1))
                For k = 0 To cols.Count - 1
                    TdsValues.WriteValue(bw, cols(k).Type, row(k))
                Next
            Next
        End Sub

        Public Sub StatementDone(count As Long, hasCount As Boolean) Implements IResultSink.StatementDone
            WriteDone(If(inProc, &HFF, &HFD), If(hasCount, &H10, 0), 0, If(hasCount, count, 0))
        End Sub

        Public Sub DatabaseChanged(newName As String, oldName As String) Implements IResultSink.DatabaseChanged
            WriteEnvChangeString(1, newName, oldName)
        End Sub
    End Class
