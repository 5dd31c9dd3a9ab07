' Part of the SQL Server stand-in (stubs/SqlServer): one session's database. Runs each T-SQL statement on the
' SQLite file of the database (one file per database name in the data folder), keeps the declared SQL Server
' column types in the tables __objects/__columns of that file, and answers the catalog views (sysobjects,
' syscolumns, systypes, INFORMATION_SCHEMA.TABLES/COLUMNS, sys.objects/tables/columns) from them.
Imports System.IO
Imports Mono.Data.Sqlite


    ''' <summary>
    ''' Each batch is split into statements by ExecuteBatch, and ExecStatement dispatches each one
    ''' on its first word. SELECT and DML text is rewritten for SQLite by the Translator. DDL is
    ''' parsed here, rebuilt as SQLite tables, triggers and indexes inside a savepoint, and recorded
    ''' in __objects/__columns. A column-type cache keyed on SQLite's schema_version and
    ''' data_version feeds the Translator and gives result columns their SQL Server types. MapError
    ''' turns SQLite failures into SQL Server error numbers. Statement forms not matched by the
    ''' first word or fixed token positions fail with error 102 rather than being run as SQL Server
    ''' would run them.
    ''' </summary>
    Public Class ResultColumn
        Public Name As String
        Public Type As SqlColType
    End Class

    ''' <summary>Receives what a batch produces, in order.</summary>
    Public Interface IResultSink
        Sub ResultSet(cols As List(Of ResultColumn), rows As List(Of Object()))
        Sub StatementDone(count As Long, hasCount As Boolean)
        Sub DatabaseChanged(newName As String, oldName As String)
    End Interface

    Public Class StubDatabase
        Implements ISchema

        Public ReadOnly DataDir As String
        Public Name As String
        Public Conn As SqliteConnection
        Public ReadOnly Tr As New Translator()
        Public FmtOnly As Boolean
        Public NoCount As Boolean
        Private cacheVersion As Long = -1
        Private cache As New Dictionary(Of String, List(Of ColumnInfo))(StringComparer.OrdinalIgnoreCase)
        Private curParams As List(Of KeyValuePair(Of String, Object))

        Public Sub New(dataDir As String)
            Me.DataDir = dataDir
            Tr.Schema = Me
        End Sub

        Public Shared Function FileFor(dataDir As String, dbName As String) As String
            Dim safe = dbName.Trim().ToLowerInvariant()
            For Each c In Path.GetInvalidFileNameChars().Concat({"\"c, "/"c, ":"c})
                safe = safe.Replace(c, "_"c)
            Next
            If safe = "" Then safe = "master"
            Return Path.Combine(dataDir, safe & ".db")
        End Function

        Public Shared Function Connect(file As String) As SqliteConnection
            ' rollback journal (Mono.Data.Sqlite sets the journal mode on each open; it knows no WAL)
            Dim c As New SqliteConnection("Data Source=" & file & ";Version=3;Pooling=False;Default Timeout=30")
            c.Open()
            Exec(c, "PRAGMA busy_timeout=30000")
            Return c
        End Function

        Private Shared Sub Exec(c As SqliteConnection, sql As String)
            Using cmd = c.CreateCommand()
                cmd.CommandText = sql
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        Private Sub Exec(sql As String)
            Exec(Conn, sql)
        End Sub

        Private Function Scalar(sql As String) As Object
            Using cmd = Conn.CreateCommand()
                cmd.CommandText = sql
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Private Shared ReadOnly TypeNames As String() = {"bit", "tinyint", "smallint", "int", "bigint", "real", "float", "money", "smallmoney",
            "decimal", "numeric", "datetime", "smalldatetime", "varchar", "nvarchar", "char", "nchar", "text", "ntext", "image", "uniqueidentifier", "varbinary", "binary"}

        ''' <summary>Creates the catalog tables and views in a database file when missing.</summary>
        Public Shared Sub InitCatalog(c As SqliteConnection)
            Exec(c, "CREATE TABLE IF NOT EXISTS __objects(id INTEGER PRIMARY KEY AUTOINCREMENT, name TEXT COLLATE NOCASE UNIQUE, xtype TEXT, crdate TEXT, pk TEXT, pkname TEXT)")
            Exec(c, "CREATE TABLE IF NOT EXISTS __columns(tbl TEXT COLLATE NOCASE, name TEXT COLLATE NOCASE, colid INTEGER, type TEXT, typename TEXT, xtype INTEGER, length INTEGER, charlen INTEGER, prec INTEGER, scale INTEGER, nullable INTEGER, ident INTEGER, seed INTEGER, incr INTEGER, dflt TEXT)")
            If CLng(New SqliteCommand("SELECT count(*) FROM sqlite_master WHERE name='systypes'", c).ExecuteScalar()) > 0 Then Return
            Exec(c, "CREATE TABLE IF NOT EXISTS __types(name TEXT, xtype INTEGER, length INTEGER, prec INTEGER, scale INTEGER)")
            For Each n In TypeNames
                Dim t = SqlColType.Make(n)
                Exec(c, "INSERT INTO __types VALUES('" & n & "'," & t.XType() & "," & t.ByteLength() & "," & t.Precision & "," & t.Scale & ")")
            Next
            Exec(c, "CREATE VIEW IF NOT EXISTS sysobjects AS SELECT name, id, xtype, xtype AS type, 1 AS uid, 0 AS parent_obj, crdate, 0 AS status FROM __objects")
            Exec(c, "CREATE VIEW IF NOT EXISTS syscolumns AS SELECT c.name AS name, o.id AS id, c.colid AS colid, c.xtype AS xtype, c.xtype AS xusertype, c.length AS length, c.prec AS xprec, c.scale AS xscale, c.prec AS prec, c.scale AS scale, c.nullable AS isnullable, c.typename AS typename FROM __columns c JOIN __objects o ON o.name = c.tbl")
            Exec(c, "CREATE VIEW IF NOT EXISTS systypes AS SELECT name, xtype, xtype AS xusertype, length, prec, scale FROM __types")
            ' TABLE_CATALOG is always the literal 'db' in these views, whereas SQL Server reports
            ' the current database name there.
            Exec(c, "CREATE VIEW IF NOT EXISTS INFORMATION_SCHEMA_TABLES AS SELECT 'db' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, name AS TABLE_NAME, CASE xtype WHEN 'V' THEN 'VIEW' ELSE 'BASE TABLE' END AS TABLE_TYPE FROM __objects WHERE xtype IN ('U','V')")
            Exec(c, "CREATE VIEW IF NOT EXISTS INFORMATION_SCHEMA_COLUMNS AS SELECT 'db' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, tbl AS TABLE_NAME, name AS COLUMN_NAME, colid AS ORDINAL_POSITION, dflt AS COLUMN_DEFAULT, CASE WHEN nullable THEN 'YES' ELSE 'NO' END AS IS_NULLABLE, typename AS DATA_TYPE, charlen AS CHARACTER_MAXIMUM_LENGTH, CASE WHEN charlen IS NULL THEN prec END AS NUMERIC_PRECISION, CASE WHEN charlen IS NULL THEN scale END AS NUMERIC_SCALE FROM __columns")
            Exec(c, "CREATE VIEW IF NOT EXISTS INFORMATION_SCHEMA_VIEWS AS SELECT 'db' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, name AS TABLE_NAME FROM __objects WHERE xtype = 'V'")
            Exec(c, "CREATE VIEW IF NOT EXISTS sys_objects AS SELECT name, id AS object_id, xtype AS type, CASE xtype WHEN 'V' THEN 'VIEW' ELSE 'USER_TABLE' END AS type_desc, 1 AS schema_id, crdate AS create_date FROM __objects")
            Exec(c, "CREATE VIEW IF NOT EXISTS sys_tables AS SELECT name, id AS object_id, xtype AS type, 1 AS schema_id FROM __objects WHERE xtype = 'U'")
            Exec(c, "CREATE VIEW IF NOT EXISTS sys_views AS SELECT name, id AS object_id, xtype AS type, 1 AS schema_id FROM __objects WHERE xtype = 'V'")
            Exec(c, "CREATE VIEW IF NOT EXISTS sys_columns AS SELECT o.id AS object_id, c.name AS name, c.colid AS column_id, c.xtype AS system_type_id, c.length AS max_length, c.prec AS precision, c.scale AS scale, c.nullable AS is_nullable, c.ident AS is_identity FROM __columns c JOIN __objects o ON o.name = c.tbl")
        End Sub

        Public Sub Open(dbName As String)
            Close()
            Dim c = Connect(FileFor(DataDir, dbName))
            InitCatalog(c)
            Conn = c
            Name = dbName
            Tr.DbName = dbName
            Tr.TranCount = 0
            cacheVersion = -1
        End Sub

        Public Sub Close()
            If Conn IsNot Nothing Then
                Try
                    If Tr.TranCount > 0 Then Exec("ROLLBACK")
                Catch ex As Exception
                End Try
                Conn.Dispose()
                Conn = Nothing
            End If
            Tr.TranCount = 0
        End Sub

        ' ---- schema cache ----
        Private Sub RefreshCache()
            Dim v = CLng(Scalar("PRAGMA schema_version")) * 1000003L + CLng(Scalar("PRAGMA data_version"))
            If v = cacheVersion Then Return
            cache.Clear()
            Using cmd = Conn.CreateCommand()
                cmd.CommandText = "SELECT o.name, c.name, c.type, c.nullable, c.ident, c.seed, c.incr, c.dflt FROM __objects o LEFT JOIN __columns c ON c.tbl = o.name ORDER BY o.name, c.colid"
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        Dim tn = CStr(r.GetValue(0))
                        Dim lst As List(Of ColumnInfo) = Nothing
                        If Not cache.TryGetValue(tn, lst) Then lst = New List(Of ColumnInfo) : cache(tn) = lst
                        If TypeOf r.GetValue(1) Is DBNull Then Continue While
                        lst.Add(New ColumnInfo With {.Name = CStr(r.GetValue(1)), .Type = If(TypeOf r.GetValue(2) Is DBNull, Nothing, SqlColType.Parse(CStr(r.GetValue(2)))),
                            .Nullable = CLng(r.GetValue(3)) <> 0, .Identity = CLng(r.GetValue(4)) <> 0, .Seed = CLng(r.GetValue(5)), .Incr = CLng(r.GetValue(6)),
                            .DefaultSql = If(TypeOf r.GetValue(7) Is DBNull, Nothing, CStr(r.GetValue(7)))})
                    End While
                End Using
            End Using
            cacheVersion = CLng(Scalar("PRAGMA schema_version")) * 1000003L + CLng(Scalar("PRAGMA data_version"))
        End Sub

        Public Function GetColumns(objName As String) As List(Of ColumnInfo) Implements ISchema.GetColumns
            Dim l As List(Of ColumnInfo) = Nothing
            If cache.TryGetValue(objName, l) Then Return l
            If SystemViews.TryGetValue(objName, l) Then Return l
            Return Nothing
        End Function

        ''' <summary>Column types of the catalog views, as SQL Server declares them.</summary>
        Private Shared ReadOnly SystemViews As Dictionary(Of String, List(Of ColumnInfo)) = BuildSystemViews()

        Private Shared Function BuildSystemViews() As Dictionary(Of String, List(Of ColumnInfo))
            Dim d As New Dictionary(Of String, List(Of ColumnInfo))(StringComparer.OrdinalIgnoreCase)
            Dim add = Sub(view As String, spec As String)
                          d(view) = spec.Split(";"c).Select(Function(x) x.Split(":"c)).Select(Function(x) New ColumnInfo With {.Name = x(0), .Type = SqlColType.Parse(x(1))}).ToList()
                      End Sub
            add("sysobjects", "name:nvarchar(128);id:int;xtype:char(2);type:char(2);uid:smallint;parent_obj:int;crdate:datetime;status:int")
            add("syscolumns", "name:nvarchar(128);id:int;colid:smallint;xtype:tinyint;xusertype:smallint;length:smallint;xprec:tinyint;xscale:tinyint;prec:smallint;scale:int;isnullable:int;typename:nvarchar(128)")
            add("systypes", "name:nvarchar(128);xtype:tinyint;xusertype:smallint;length:smallint;prec:smallint;scale:tinyint")
            add("INFORMATION_SCHEMA_TABLES", "TABLE_CATALOG:nvarchar(128);TABLE_SCHEMA:nvarchar(128);TABLE_NAME:nvarchar(128);TABLE_TYPE:varchar(10)")
            add("INFORMATION_SCHEMA_VIEWS", "TABLE_CATALOG:nvarchar(128);TABLE_SCHEMA:nvarchar(128);TABLE_NAME:nvarchar(128)")
            add("INFORMATION_SCHEMA_COLUMNS", "TABLE_CATALOG:nvarchar(128);TABLE_SCHEMA:nvarchar(128);TABLE_NAME:nvarchar(128);COLUMN_NAME:nvarchar(128);ORDINAL_POSITION:int;COLUMN_DEFAULT:nvarchar(4000);IS_NULLABLE:varchar(3);DATA_TYPE:nvarchar(128);CHARACTER_MAXIMUM_LENGTH:int;NUMERIC_PRECISION:tinyint;NUMERIC_SCALE:int")
            add("sys_objects", "name:nvarchar(128);object_id:int;type:char(2);type_desc:nvarchar(60);schema_id:int;create_date:datetime")
            add("sys_tables", "name:nvarchar(128);object_id:int;type:char(2);schema_id:int")
            add("sys_views", "name:nvarchar(128);object_id:int;type:char(2);schema_id:int")
            add("sys_columns", "object_id:int;name:nvarchar(128);column_id:int;system_type_id:tinyint;max_length:smallint;precision:tinyint;scale:tinyint;is_nullable:bit;is_identity:bit")
            Return d
        End Function

        Private Function ObjectType(objName As String) As String
            Dim o = Scalar("SELECT xtype FROM __objects WHERE name = " & QuoteStr(objName))
            Return If(o Is Nothing OrElse TypeOf o Is DBNull, Nothing, CStr(o))
        End Function

        ' ---- batches ----

        ''' <summary>Runs a batch (with sp_executesql parameters when given), reporting each statement to the sink.</summary>
        Public Sub ExecuteBatch(sql As String, params As List(Of KeyValuePair(Of String, Object)), sink As IResultSink)
            curParams = If(params, New List(Of KeyValuePair(Of String, Object)))
            Tr.ParamMap.Clear()
            For k = 0 To curParams.Count - 1
                Tr.ParamMap(curParams(k).Key) = "@p" & (k + 1)
            Next
            For Each stmt In SplitStatements(Tokenize(sql))
                ExecStatement(Translator.Normalize(stmt), sink)
            Next
        End Sub

        Private Function NewCommand(sql As String) As SqliteCommand
            Dim cmd = Conn.CreateCommand()
            cmd.CommandText = sql
            For k = 0 To curParams.Count - 1
                If sql.Contains("@p" & (k + 1)) Then cmd.Parameters.Add(New SqliteParameter("@p" & (k + 1), curParams(k).Value))
            Next
            Return cmd
        End Function

        Private Function RunNonQuery(sql As String) As Long
            Try
                Using cmd = NewCommand(sql)
                    Return cmd.ExecuteNonQuery()
                End Using
            Catch ex As SqliteException
                Throw MapError(ex)
            End Try
        End Function

        Public Shared Function MapError(ex As Exception) As StubSqlException
            If TypeOf ex Is StubSqlException Then Return CType(ex, StubSqlException)
            Dim m = ex.Message
            Dim nl = m.LastIndexOf(vbLf)
            Dim msg = If(nl >= 0, m.Substring(nl + 1), m).Trim()
            Dim rx = Function(p As String) Text.RegularExpressions.Regex.Match(msg, p)
            Dim mm = rx("no such table: (?:main\.)?(.+)$")
            If mm.Success Then Return New StubSqlException(208, "Invalid object name '" & mm.Groups(1).Value & "'.")
            mm = rx("no such column: (.+)$")
            If mm.Success Then Return New StubSqlException(207, "Invalid column name '" & mm.Groups(1).Value.Split("."c).Last() & "'.")
            mm = rx("has no column named (.+)$")
            If mm.Success Then Return New StubSqlException(207, "Invalid column name '" & mm.Groups(1).Value & "'.")
            mm = rx("near ""(.*)"": syntax error")
            If mm.Success Then Return New StubSqlException(102, "Incorrect syntax near '" & mm.Groups(1).Value & "'.")
            mm = rx("UNIQUE constraint failed: ([^.]+)\.")
            ' Every SQLite UNIQUE failure is reported as a PRIMARY KEY violation named PK_<table>,
            ' whether it comes from a primary key, a unique constraint or a unique index. SQL
            ' Server reports unique constraints as UNIQUE KEY violations and unique indexes as
            ' error 2601, each under its real name.
            If mm.Success Then Return New StubSqlException(2627, "Violation of PRIMARY KEY constraint 'PK_" & mm.Groups(1).Value & "'. Cannot insert duplicate key in object 'dbo." & mm.Groups(1).Value & "'.", 14)
            mm = rx("NOT NULL constraint failed: ([^.]+)\.(.+)$")
            If mm.Success Then Return New StubSqlException(515, "Cannot insert the value NULL into column '" & mm.Groups(2).Value & "', table '" & mm.Groups(1).Value & "'; column does not allow nulls. INSERT fails.")
            If msg.Contains("values for") AndAlso msg.Contains("columns") Then Return New StubSqlException(213, "Column name or number of supplied values does not match table definition.")
            If msg.Contains("incomplete input") Then Return New StubSqlException(102, "Incorrect syntax near the end of the statement.")
            If ex.InnerException IsNot Nothing AndAlso TypeOf ex.InnerException Is FormatException Then Return New StubSqlException(245, ex.InnerException.Message)
            Return New StubSqlException(50000, msg)
        End Function

        Private Sub ExecStatement(toks As List(Of Tok), sink As IResultSink)
            If toks.Count = 0 Then Return
            RefreshCache()
            Dim w = If(toks(0).Kind = TK.Word, toks(0).Text.ToUpperInvariant(), "")
            Dim w1 = If(toks.Count > 1 AndAlso toks(1).Kind = TK.Word, toks(1).Text.ToUpperInvariant(), "")
            Select Case w
                Case "SELECT", "WITH"
                    RunSelect(toks, sink)
                Case "INSERT"
                    If FmtOnly Then Return
                    Dim n = RunInsert(toks)
                    Tr.RowCount = n
                    sink.StatementDone(n, Not NoCount)
                Case "UPDATE", "DELETE"
                    If FmtOnly Then Return
                    If w = "DELETE" AndAlso w1 <> "FROM" Then toks.Insert(1, New Tok(TK.Word, "FROM"))
                    Dim n = RunNonQuery(Tr.ToSqlite(toks))
                    Tr.RowCount = n
                    sink.StatementDone(n, Not NoCount)
                Case "CREATE", "ALTER", "DROP", "TRUNCATE"
                    SchemaStatement(toks, w, w1)
                    sink.StatementDone(0, False)
                Case "BACKUP", "RESTORE"
                    BackupRestore(toks, w, sink)
                Case "BEGIN"
                    If w1 = "TRAN" OrElse w1 = "TRANSACTION" OrElse toks.Count = 1 Then
                        If Tr.TranCount = 0 Then Exec("BEGIN IMMEDIATE")
                        Tr.TranCount += 1
                    End If
                    sink.StatementDone(0, False)
                Case "COMMIT"
                    If Tr.TranCount = 0 Then Throw New StubSqlException(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.")
                    Tr.TranCount -= 1
                    If Tr.TranCount = 0 Then Exec("COMMIT")
                    sink.StatementDone(0, False)
                Case "ROLLBACK"
                    If Tr.TranCount = 0 Then Throw New StubSqlException(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.")
                    ' Any savepoint name after ROLLBACK is ignored, and the whole transaction is
                    ' always undone. In SQL Server, ROLLBACK TRANSACTION with a savepoint name
                    ' undoes work only back to that savepoint and leaves @@TRANCOUNT unchanged.
                    Exec("ROLLBACK")
                    Tr.TranCount = 0
                    sink.StatementDone(0, False)
                ' SAVE TRANSACTION sets no savepoint here, and PRINT sends no message to the
                ' client; SQL Server does both.
                Case "SAVE", "PRINT"
                    sink.StatementDone(0, False)
                ' Only FMTONLY and NOCOUNT take effect; every other SET option is accepted and has
                ' no effect, unlike in SQL Server.
                Case "SET"
                    If w1 = "FMTONLY" AndAlso toks.Count > 2 Then FmtOnly = toks(2).IsWord("ON")
                    If w1 = "NOCOUNT" AndAlso toks.Count > 2 Then NoCount = toks(2).IsWord("ON")
                    sink.StatementDone(0, False)
                Case "USE"
                    Dim old = Name
                    ' Open connects to the file for any name, which makes SQLite create it if it
                    ' is absent, so USE of an unknown database gives no error here; SQL Server
                    ' fails with error 911.
                    Open(toks(1).Text)
                    sink.DatabaseChanged(Name, old)
                    sink.StatementDone(0, False)
                Case "IF"
                    RunIf(toks, sink)
                Case "EXEC", "EXECUTE"
                    ' No procedure is ever run: every EXEC or EXECUTE fails with error 2812,
                    ' including system procedures that SQL Server provides.
                    Throw New StubSqlException(2812, "Could not find stored procedure '" & If(toks.Count > 1, toks(1).Text, "") & "'.")
                Case Else
                    Throw New StubSqlException(102, "Incorrect syntax near '" & toks(0).Text & "'.", 15)
            End Select
        End Sub

        Private Shared ReadOnly BodyWords As String() = {"SELECT", "INSERT", "UPDATE", "DELETE", "CREATE", "ALTER", "DROP", "TRUNCATE", "BACKUP", "RESTORE", "SET", "PRINT", "EXEC", "EXECUTE", "BEGIN", "COMMIT", "ROLLBACK", "USE", "IF"}

        Private Sub RunIf(toks As List(Of Tok), sink As IResultSink)
            Dim d = 0, bodyAt = -1, elseAt = -1
            For k = 1 To toks.Count - 1
                If toks(k).IsOp("(") Then d += 1
                If toks(k).IsOp(")") Then d -= 1
                If d = 0 AndAlso bodyAt < 0 AndAlso toks(k).Kind = TK.Word AndAlso BodyWords.Contains(toks(k).Text.ToUpperInvariant()) Then bodyAt = k
                If d = 0 AndAlso bodyAt > 0 AndAlso toks(k).IsWord("ELSE") Then elseAt = k : Exit For
            Next
            If bodyAt < 0 Then Throw New StubSqlException(102, "Incorrect syntax near the keyword 'IF'.", 15)
            Dim cond As New List(Of Tok) From {New Tok(TK.Word, "SELECT"), New Tok(TK.Word, "CASE"), New Tok(TK.Word, "WHEN")}
            cond.AddRange(toks.GetRange(1, bodyAt - 1))
            cond.AddRange(Tokenize("THEN 1 ELSE 0 END"))
            Dim truth As Boolean
            Try
                Using cmd = NewCommand(Tr.ToSqlite(cond))
                    truth = CLng(cmd.ExecuteScalar()) = 1
                End Using
            Catch ex As SqliteException
                Throw MapError(ex)
            End Try
            Dim body = If(elseAt > 0, toks.GetRange(bodyAt, elseAt - bodyAt), toks.GetRange(bodyAt, toks.Count - bodyAt))
            If truth Then
                ExecStatement(body, sink)
            ElseIf elseAt > 0 Then
                ExecStatement(toks.GetRange(elseAt + 1, toks.Count - elseAt - 1), sink)
            Else
                sink.StatementDone(0, False)
            End If
        End Sub

        ' ---- SELECT ----
        Private Sub RunSelect(toks As List(Of Tok), sink As IResultSink)
            Dim cols = Tr.ColumnTypes(toks)
            Dim items = Tr.SelectItems(toks, cols)
            Dim sql = Tr.ToSqlite(toks, cols)
            Dim names As New List(Of String), decl As New List(Of String)
            Dim raw As New List(Of Object())
            Try
                Using cmd = NewCommand(sql)
                    Using r = cmd.ExecuteReader()
                        For k = 0 To r.FieldCount - 1
                            names.Add(r.GetName(k))
                            decl.Add(r.GetDataTypeName(k))
                        Next
                        While r.Read()
                            Dim row(r.FieldCount - 1) As Object
                            For k = 0 To r.FieldCount - 1
                                row(k) = r.GetValue(k)
                            Next
                            If Not FmtOnly Then raw.Add(row)
                        End While
                    End Using
                End Using
            Catch ex As SqliteException
                Throw MapError(ex)
            End Try
            If items IsNot Nothing AndAlso items.Count <> names.Count Then items = Nothing
            Dim rc As New List(Of ResultColumn)
            For k = 0 To names.Count - 1
                Dim t As SqlColType = Nothing
                If decl(k) IsNot Nothing AndAlso decl(k).StartsWith("sql_", StringComparison.OrdinalIgnoreCase) Then t = SqlColType.Parse(decl(k))
                If t Is Nothing AndAlso items IsNot Nothing Then t = items(k).Type
                If t Is Nothing AndAlso (items Is Nothing OrElse Not items(k).IsExpr) Then cols.TryGetValue(names(k), t)
                If t Is Nothing Then t = TypeFromValues(raw, k)
                Dim nm = If(items IsNot Nothing, items(k).Name, names(k))
                rc.Add(New ResultColumn With {.Name = nm, .Type = t})
            Next
            Dim rows As New List(Of Object())
            For Each row In raw
                Dim o(row.Length - 1) As Object
                For k = 0 To row.Length - 1
                    o(k) = rc(k).Type.ToClr(row(k))
                Next
                rows.Add(o)
            Next
            Tr.RowCount = rows.Count
            sink.ResultSet(rc, rows)
            ' A SELECT is reported with hasCount False even when NOCOUNT is OFF, while SQL Server
            ' sends the row count for a SELECT as well.
            sink.StatementDone(rows.Count, False)
        End Sub

        Private Shared Function TypeFromValues(rows As List(Of Object()), k As Integer) As SqlColType
            Dim sawReal = False, sawInt = False, sawText = False, sawBlob = False, big = False
            For Each r In rows
                Dim v = r(k)
                If TypeOf v Is Long Then
                    sawInt = True
                    If CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue Then big = True
                ElseIf TypeOf v Is Double Then
                    sawReal = True
                ElseIf TypeOf v Is String Then
                    sawText = True
                ElseIf TypeOf v Is Byte() Then
                    sawBlob = True
                End If
            Next
            If sawText Then
                ' text that is all sortable date text came from a datetime column
                Dim allDates = rows.All(Function(r) Not TypeOf r(k) Is String OrElse Text.RegularExpressions.Regex.IsMatch(CStr(r(k)), "^\d{4}-\d{2}-\d{2} \d{2}:\d{2}:\d{2}\.\d{3}$"))
                If allDates AndAlso Not sawInt AndAlso Not sawReal Then Return SqlColType.Make("datetime")
                Return SqlColType.Make("nvarchar", 4000)
            End If
            If sawBlob Then Return SqlColType.Make("varbinary", 8000)
            If sawReal Then Return SqlColType.Make("float")
            If big Then Return SqlColType.Make("bigint")
            Return SqlColType.Make("int")
        End Function

        ' ---- INSERT ----
        Private Function RunInsert(toksIn As List(Of Tok)) As Long
            Dim toks = New List(Of Tok)(toksIn)
            Dim i = 1
            If i < toks.Count AndAlso toks(i).IsWord("INTO") Then i += 1 Else toks.Insert(1, New Tok(TK.Word, "INTO")) : i += 1
            Dim table = toks(i).Text
            Dim tcols = GetColumns(table)
            If tcols Is Nothing AndAlso ObjectType(table) Is Nothing Then Throw New StubSqlException(208, "Invalid object name '" & table & "'.")
            i += 1
            Dim names As New List(Of String)
            If i < toks.Count AndAlso toks(i).IsOp("(") Then
                Dim c = MatchParen(toks, i)
                For Each part In SplitCommas(toks.GetRange(i + 1, c - i - 1))
                    If part.Count > 0 Then names.Add(part(part.Count - 1).Text)
                Next
                i = c + 1
            ElseIf tcols IsNot Nothing Then
                Dim ins As New List(Of Tok) From {New Tok(TK.Op, "(")}
                For Each col In tcols.Where(Function(x) Not x.Identity)
                    If ins.Count > 1 Then ins.Add(New Tok(TK.Op, ","))
                    ins.Add(New Tok(TK.Quoted, col.Name))
                    names.Add(col.Name)
                Next
                ins.Add(New Tok(TK.Op, ")"))
                toks.InsertRange(i, ins)
                i += ins.Count
            End If
            If tcols IsNot Nothing AndAlso i < toks.Count AndAlso toks(i).IsWord("VALUES") Then
                Dim byName = tcols.Where(Function(x) x.Type IsNot Nothing).ToDictionary(Function(x) x.Name, Function(x) x.Type, StringComparer.OrdinalIgnoreCase)
                Dim j = i + 1
                While j < toks.Count AndAlso toks(j).IsOp("(")
                    Dim c = MatchParen(toks, j)
                    Dim parts = SplitCommas(toks.GetRange(j + 1, c - j - 1))
                    ' Error 110 is raised for any mismatch, including when there are fewer values
                    ' than columns; SQL Server uses error 109 for that case.
                    If parts.Count <> names.Count Then Throw New StubSqlException(110, "There are fewer columns in the INSERT statement than values specified in the VALUES clause. The number of values in the VALUES clause must match the number of columns specified in the INSERT statement.", 15)
                    Dim pos = j + 1
                    For p = 0 To parts.Count - 1
                        Dim ty As SqlColType = Nothing
                        If parts(p).Count = 1 AndAlso byName.TryGetValue(names(p), ty) Then toks(pos) = Translator.ConvertLiteral(toks(pos), ty)
                        pos += parts(p).Count + 1
                    Next
                    j = c + 1
                    If j < toks.Count AndAlso toks(j).IsOp(",") Then j += 1
                End While
            End If
            Dim n = RunNonQuery(Tr.ToSqlite(toks))
            Dim ident = tcols?.FirstOrDefault(Function(x) x.Identity)
            If ident IsNot Nothing AndAlso n > 0 Then
                Dim v = Scalar("SELECT " & QuoteName(ident.Name) & " FROM " & QuoteName(table) & " WHERE rowid = last_insert_rowid()")
                Tr.ScopeIdentity = If(v Is Nothing, DBNull.Value, v)
            End If
            Return n
        End Function

        ' ---- CREATE / ALTER / DROP / TRUNCATE ----
        Private Sub SchemaStatement(toks As List(Of Tok), w As String, w1 As String)
            Dim uniqueIdx = False
            Dim k = 1
            While k < toks.Count AndAlso toks(k).IsWord("UNIQUE", "CLUSTERED", "NONCLUSTERED")
                If toks(k).IsWord("UNIQUE") Then uniqueIdx = True
                k += 1
            End While
            Dim what = If(k < toks.Count, toks(k).Text.ToUpperInvariant(), "")
            Exec("SAVEPOINT ddl")
            Try
                Select Case w & " " & what
                    Case "CREATE TABLE" : CreateTable(toks)
                    Case "CREATE VIEW", "ALTER VIEW"
                        Dim vname = toks(k + 1).Text
                        If w = "ALTER" Then DropObject(vname, "VIEW", False)
                        CreateView(vname, toks, k + 2)
                    Case "CREATE INDEX"
                        CreateIndex(toks, k + 1, uniqueIdx)
                    Case "CREATE DATABASE"
                        ' When the database file already exists, it is simply reopened and no
                        ' error is raised, whereas SQL Server fails with error 1801.
                        Using c = Connect(FileFor(DataDir, toks(2).Text))
                            InitCatalog(c)
                        End Using
                    Case "DROP DATABASE"
                        For Each ext In {"", "-wal", "-shm"}
                            ' File.Delete does not throw for a missing file, so dropping an
                            ' unknown database succeeds silently; SQL Server raises error 3701.
                            File.Delete(FileFor(DataDir, toks(2).Text) & ext)
                        Next
                    Case "ALTER TABLE" : AlterTable(toks)
                    Case "DROP TABLE", "DROP VIEW"
                        Dim j = 2
                        Dim ifExists = False
                        If j + 1 < toks.Count AndAlso toks(j).IsWord("IF") AndAlso toks(j + 1).IsWord("EXISTS") Then ifExists = True : j += 2
                        For Each part In SplitCommas(toks.GetRange(j, toks.Count - j))
                            DropObject(part(part.Count - 1).Text, what, ifExists)
                        Next
                    Case "DROP INDEX"
                        Dim j = 2
                        Dim ifExists = False
                        If j + 1 < toks.Count AndAlso toks(j).IsWord("IF") AndAlso toks(j + 1).IsWord("EXISTS") Then ifExists = True : j += 2
                        Dim rest = toks.GetRange(j, toks.Count - j)
                        Dim onAt = rest.FindIndex(Function(x) x.IsWord("ON"))
                        Dim idxName As String
                        If onAt > 0 Then
                            idxName = rest(onAt + 1).Text & "." & rest(onAt - 1).Text
                        Else
                            idxName = rest(0).Text & "." & rest(rest.Count - 1).Text
                        End If
                        If Scalar("SELECT count(*) FROM sqlite_master WHERE type='index' AND name=" & QuoteStr(idxName)).ToString() = "0" Then
                            If Not ifExists Then Throw New StubSqlException(3701, "Cannot drop the index '" & idxName & "', because it does not exist or you do not have permission.", 11)
                        Else
                            Exec("DROP INDEX " & QuoteName(idxName))
                        End If
                    Case "TRUNCATE TABLE"
                        Dim t = toks(2).Text
                        If ObjectType(t) Is Nothing Then Throw New StubSqlException(4701, "Cannot find the object """ & t & """ because it does not exist or you do not have permissions.")
                        Exec("DELETE FROM " & QuoteName(t))
                    Case Else
                        Throw New StubSqlException(102, "Incorrect syntax near '" & what & "'.", 15)
                End Select
                Exec("RELEASE ddl")
            Catch ex As Exception
                Try
                    Exec("ROLLBACK TO ddl")
                    Exec("RELEASE ddl")
                Catch ex2 As Exception
                End Try
                If TypeOf ex Is SqliteException Then Throw MapError(ex)
                Throw
            End Try
            cacheVersion = -1
        End Sub

        ''' <summary>A column definition: name type[(n[,m])] [COLLATE x] [IDENTITY[(s,i)]] [NOT NULL|NULL] [DEFAULT x] [CONSTRAINT x] [PRIMARY KEY|UNIQUE] ...</summary>
        Private Function ParseColumn(def As List(Of Tok), pk As List(Of String), uniques As List(Of List(Of String))) As ColumnInfo
            Dim c As New ColumnInfo With {.Name = def(0).Text}
            Dim j = 1
            If j >= def.Count Then Throw New StubSqlException(173, "The definition for column '" & c.Name & "' must include a data type.", 15)
            Dim typeText = def(j).Text
            j += 1
            If j < def.Count AndAlso def(j).IsOp("(") Then
                Dim cl = MatchParen(def, j)
                typeText &= "(" & String.Join("", def.GetRange(j + 1, cl - j - 1).Select(Function(x) x.Text)) & ")"
                j = cl + 1
            End If
            c.Type = SqlColType.Parse(typeText)
            If c.Type Is Nothing Then Throw New StubSqlException(2715, "Column, parameter, or variable #1: Cannot find data type " & typeText & ".")
            While j < def.Count
                Dim t = def(j)
                If t.IsWord("COLLATE") Then
                    ' The COLLATE clause and its name are skipped, and TableDdl gives every text
                    ' column the same TSQLCI collation whatever was named, unlike SQL Server,
                    ' which applies the named collation.
                    j += 2
                ElseIf t.IsWord("IDENTITY") Then
                    c.Identity = True
                    j += 1
                    If j < def.Count AndAlso def(j).IsOp("(") Then
                        Dim cl = MatchParen(def, j)
                        Dim a = SplitCommas(def.GetRange(j + 1, cl - j - 1))
                        If a.Count >= 1 Then c.Seed = CLng(Emit(a(0)).Replace(" ", ""))
                        If a.Count >= 2 Then c.Incr = CLng(Emit(a(1)).Replace(" ", ""))
                        j = cl + 1
                    End If
                ElseIf t.IsWord("NOT") AndAlso j + 1 < def.Count AndAlso def(j + 1).IsWord("NULL") Then
                    c.Nullable = False : j += 2
                ElseIf t.IsWord("NULL") Then
                    c.Nullable = True : j += 1
                ElseIf t.IsWord("DEFAULT") Then
                    j += 1
                    Dim st = j
                    If j < def.Count AndAlso def(j).IsOp("(") Then
                        j = MatchParen(def, j) + 1
                    Else
                        j += 1
                        If j < def.Count AndAlso def(j).IsOp("(") Then j = MatchParen(def, j) + 1
                    End If
                    c.DefaultSql = DefaultSql(def.GetRange(st, j - st))
                ElseIf t.IsWord("CONSTRAINT") Then
                    j += 2
                ElseIf t.IsWord("PRIMARY") Then
                    pk.Clear() : pk.Add(c.Name) : c.Nullable = False
                    j += 2
                ElseIf t.IsWord("UNIQUE") Then
                    uniques.Add(New List(Of String) From {c.Name}) : j += 1
                ElseIf t.IsWord("CHECK", "REFERENCES", "FOREIGN") Then
                    ' CHECK, REFERENCES and FOREIGN KEY definitions are skipped and not stored, so
                    ' they are never enforced; the table-level ones in ParseTableConstraint are
                    ' dropped the same way. SQL Server enforces all of them.
                    j += 1
                    While j < def.Count AndAlso Not def(j).IsOp("(") : j += 1 : End While
                    If j < def.Count Then j = MatchParen(def, j) + 1
                Else
                    j += 1
                End If
            End While
            Return c
        End Function

        Private Shared Function DefaultSql(expr As List(Of Tok)) As String
            If expr.Any(Function(x) x.IsWord("getdate", "sysdatetime", "current_timestamp")) Then Return "(strftime('%Y-%m-%d %H:%M:%f','now','localtime'))"
            Return "(" & Emit(expr) & ")"
        End Function

        Private Shared Function ColumnList(toks As List(Of Tok)) As List(Of String)
            Dim l As New List(Of String)
            For Each part In SplitCommas(toks)
                Dim nm = part.FirstOrDefault(Function(x) x.IsName AndAlso Not x.IsWord("ASC", "DESC"))
                If nm IsNot Nothing Then l.Add(nm.Text)
            Next
            Return l
        End Function

        ''' <summary>Table constraint: [CONSTRAINT n] PRIMARY KEY [CLUSTERED] (cols) | UNIQUE (cols) | FOREIGN KEY/CHECK (ignored). True when def is one.</summary>
        Private Shared Function ParseTableConstraint(def As List(Of Tok), pk As List(Of String), ByRef pkName As String, uniques As List(Of List(Of String))) As Boolean
            Dim j = 0
            Dim cname As String = Nothing
            If def(0).IsWord("CONSTRAINT") Then cname = def(1).Text : j = 2
            If j >= def.Count Then Return False
            If def(j).IsWord("PRIMARY", "UNIQUE") Then
                Dim isPk = def(j).IsWord("PRIMARY")
                Dim op = def.FindIndex(j, Function(x) x.IsOp("("))
                Dim cols = ColumnList(def.GetRange(op + 1, MatchParen(def, op) - op - 1))
                If isPk Then
                    pk.Clear() : pk.AddRange(cols) : pkName = cname
                Else
                    uniques.Add(cols)
                End If
                Return True
            End If
            Return def(j).IsWord("FOREIGN", "CHECK") OrElse cname IsNot Nothing
        End Function

        Private Sub CreateTable(toks As List(Of Tok))
            Dim name = toks(2).Text
            If ObjectType(name) IsNot Nothing OrElse CLng(Scalar("SELECT count(*) FROM sqlite_master WHERE name=" & QuoteStr(name))) > 0 Then
                Throw New StubSqlException(2714, "There is already an object named '" & name & "' in the database.")
            End If
            Dim op = 3
            If op >= toks.Count OrElse Not toks(op).IsOp("(") Then Throw New StubSqlException(102, "Incorrect syntax near '" & name & "'.", 15)
            Dim cl = MatchParen(toks, op)
            Dim cols As New List(Of ColumnInfo)
            Dim pk As New List(Of String)
            Dim pkName As String = Nothing
            Dim uniques As New List(Of List(Of String))
            For Each def In SplitCommas(toks.GetRange(op + 1, cl - op - 1))
                If def.Count = 0 Then Continue For
                If ParseTableConstraint(def, pk, pkName, uniques) Then Continue For
                cols.Add(ParseColumn(def, pk, uniques))
            Next
            For Each p In pk
                Dim c = cols.FirstOrDefault(Function(x) x.Name.Equals(p, StringComparison.OrdinalIgnoreCase))
                If c IsNot Nothing Then c.Nullable = False
            Next
            Exec(TableDdl(name, cols, pk))
            WriteMeta(name, "U", cols, pk, pkName)
            AfterTableBuilt(name, cols)
            Dim n = 0
            For Each u In uniques
                n += 1
                Exec("CREATE UNIQUE INDEX " & QuoteName(name & ".UQ_" & n) & " ON " & QuoteName(name) & " (" & String.Join(",", u.Select(AddressOf QuoteName)) & ")")
            Next
        End Sub

        Private Shared Function TableDdl(name As String, cols As List(Of ColumnInfo), pk As List(Of String)) As String
            Dim parts As New List(Of String)
            For Each c In cols
                Dim s = QuoteName(c.Name) & " " & c.Type.ToDecl()
                If c.Type.IsText Then s &= " COLLATE TSQLCI"
                If Not c.Nullable AndAlso Not c.Identity Then s &= " NOT NULL"
                If c.DefaultSql IsNot Nothing Then s &= " DEFAULT " & c.DefaultSql
                parts.Add(s)
            Next
            If pk.Count > 0 Then parts.Add("PRIMARY KEY (" & String.Join(",", pk.Select(AddressOf QuoteName)) & ")")
            Return "CREATE TABLE " & QuoteName(name) & " (" & String.Join(", ", parts) & ")"
        End Function

        ''' <summary>IDENTITY columns get the next value (MAX + increment, or the seed) from a trigger.</summary>
        Private Sub AfterTableBuilt(name As String, cols As List(Of ColumnInfo))
            For Each c In cols.Where(Function(x) x.Identity)
                ' The trigger takes the next value as MAX + increment over the rows present. With
                ' seed 1, increment 1 and rows 1, 2, 3, deleting row 3 makes the next insert get 3
                ' again, where SQL Server would give 4. An explicit value supplied for the column
                ' is also kept, while SQL Server rejects it unless IDENTITY_INSERT is ON.
                Exec("CREATE TRIGGER " & QuoteName("__ident_" & name) & " AFTER INSERT ON " & QuoteName(name) & " FOR EACH ROW WHEN NEW." & QuoteName(c.Name) &
                     " IS NULL BEGIN UPDATE " & QuoteName(name) & " SET " & QuoteName(c.Name) & " = (SELECT IFNULL(MAX(" & QuoteName(c.Name) & "), " & (c.Seed - c.Incr) &
                     ") + " & c.Incr & " FROM " & QuoteName(name) & ") WHERE rowid = NEW.rowid; END")
            Next
        End Sub

        Private Sub WriteMeta(name As String, xtype As String, cols As List(Of ColumnInfo), pk As List(Of String), pkName As String)
            Exec("DELETE FROM __columns WHERE tbl = " & QuoteStr(name))
            If ObjectType(name) Is Nothing Then
                Exec("INSERT INTO __objects(name, xtype, crdate, pk, pkname) VALUES(" & QuoteStr(name) & "," & QuoteStr(xtype) & "," & QuoteStr(SqlFuncs.ToIso(DateTime.Now)) & "," &
                     QuoteStr(String.Join(",", pk)) & "," & If(pkName Is Nothing, "NULL", QuoteStr(pkName)) & ")")
            Else
                Exec("UPDATE __objects SET pk = " & QuoteStr(String.Join(",", pk)) & ", pkname = " & If(pkName Is Nothing, "NULL", QuoteStr(pkName)) & " WHERE name = " & QuoteStr(name))
            End If
            Dim id = 0
            For Each c In cols
                id += 1
                Dim t = If(c.Type, SqlColType.Make("nvarchar", 4000))
                Using cmd = Conn.CreateCommand()
                    cmd.CommandText = "INSERT INTO __columns VALUES(@t,@n,@id,@ty,@tn,@xt,@len,@cl,@pr,@sc,@nu,@ide,@se,@inc,@df)"
                    Dim vals As Object() = {name, c.Name, id, If(c.Type Is Nothing, CObj(DBNull.Value), t.ToSqlServer()), If(c.Type Is Nothing, "sql_variant", t.Name), t.XType(), t.ByteLength(), If(t.IsText, CObj(t.Length), DBNull.Value),
                        If(t.IsText, 0, t.Precision), t.Scale, If(c.Nullable, 1, 0), If(c.Identity, 1, 0), c.Seed, c.Incr, If(c.DefaultSql, CObj(DBNull.Value))}
                    Dim pn As String() = {"@t", "@n", "@id", "@ty", "@tn", "@xt", "@len", "@cl", "@pr", "@sc", "@nu", "@ide", "@se", "@inc", "@df"}
                    For q = 0 To pn.Length - 1
                        cmd.Parameters.Add(New SqliteParameter(pn(q), vals(q)))
                    Next
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Sub

        Private Function CurrentPk(name As String, ByRef pkName As String) As List(Of String)
            Using cmd = Conn.CreateCommand()
                cmd.CommandText = "SELECT pk, pkname FROM __objects WHERE name = " & QuoteStr(name)
                Using r = cmd.ExecuteReader()
                    If r.Read() Then
                        pkName = If(TypeOf r.GetValue(1) Is DBNull, Nothing, CStr(r.GetValue(1)))
                        Dim s = If(TypeOf r.GetValue(0) Is DBNull, "", CStr(r.GetValue(0)))
                        Return s.Split({","c}, StringSplitOptions.RemoveEmptyEntries).ToList()
                    End If
                End Using
            End Using
            Return New List(Of String)
        End Function

        ''' <summary>Re-creates a table with new column definitions, keeping its rows, indexes and identity trigger.</summary>
        Private Sub RebuildTable(name As String, newCols As List(Of ColumnInfo), pk As List(Of String), pkName As String)
            Dim oldNames = GetColumns(name).Select(Function(x) x.Name).ToList()
            Dim idx As New List(Of String)
            Using cmd = Conn.CreateCommand()
                cmd.CommandText = "SELECT sql FROM sqlite_master WHERE type='index' AND tbl_name=" & QuoteStr(name) & " AND sql IS NOT NULL"
                Using r = cmd.ExecuteReader()
                    While r.Read() : idx.Add(CStr(r.GetValue(0))) : End While
                End Using
            End Using
            Dim tmp = "__rebuild_" & name
            Exec("PRAGMA legacy_alter_table=ON")
            Try
                Exec(TableDdl(tmp, newCols, pk))
                Dim common = newCols.Where(Function(c) oldNames.Contains(c.Name, StringComparer.OrdinalIgnoreCase)).Select(Function(c) QuoteName(c.Name)).ToList()
                If common.Count > 0 Then
                    Dim cl = String.Join(",", common)
                    Exec("INSERT INTO " & QuoteName(tmp) & " (" & cl & ") SELECT " & cl & " FROM " & QuoteName(name))
                End If
                Exec("DROP TABLE " & QuoteName(name))
                Exec("ALTER TABLE " & QuoteName(tmp) & " RENAME TO " & QuoteName(name))
            Finally
                Exec("PRAGMA legacy_alter_table=OFF")
            End Try
            For Each s In idx
                Try
                    Exec(s)
                Catch ex As SqliteException
                End Try
            Next
            AfterTableBuilt(name, newCols)
            WriteMeta(name, "U", newCols, pk, pkName)
        End Sub

        Private Sub AlterTable(toks As List(Of Tok))
            Dim name = toks(2).Text
            If ObjectType(name) <> "U" Then Throw New StubSqlException(4902, "Cannot find the object """ & name & """ because it does not exist or you do not have permissions.")
            Dim cols = GetColumns(name).Select(Function(c) New ColumnInfo With {.Name = c.Name, .Type = c.Type.Clone(), .Nullable = c.Nullable, .Identity = c.Identity, .Seed = c.Seed, .Incr = c.Incr, .DefaultSql = c.DefaultSql}).ToList()
            Dim pkName As String = Nothing
            Dim pk = CurrentPk(name, pkName)
            Dim uniques As New List(Of List(Of String))
            Dim j = 3
            If j + 1 < toks.Count AndAlso toks(j).IsWord("WITH") AndAlso toks(j + 1).IsWord("CHECK", "NOCHECK") Then j += 2
            If j >= toks.Count Then Throw New StubSqlException(102, "Incorrect syntax near '" & name & "'.", 15)
            If toks(j).IsWord("ALTER") AndAlso j + 1 < toks.Count AndAlso toks(j + 1).IsWord("COLUMN") Then
                Dim def = toks.GetRange(j + 2, toks.Count - j - 2)
                Dim nc = ParseColumn(def, New List(Of String), uniques)
                Dim ix = cols.FindIndex(Function(c) c.Name.Equals(nc.Name, StringComparison.OrdinalIgnoreCase))
                If ix < 0 Then Throw New StubSqlException(4924, "ALTER TABLE ALTER COLUMN failed because column '" & nc.Name & "' does not exist in table '" & name & "'.")
                nc.Name = cols(ix).Name
                nc.Identity = cols(ix).Identity : nc.Seed = cols(ix).Seed : nc.Incr = cols(ix).Incr : nc.DefaultSql = cols(ix).DefaultSql
                If Not def.Any(Function(x) x.IsWord("NULL")) Then nc.Nullable = True
                cols(ix) = nc
            ElseIf toks(j).IsWord("ADD") Then
                Dim rest = toks.GetRange(j + 1, toks.Count - j - 1)
                If rest.Count > 0 AndAlso rest(0).IsWord("COLUMN") Then rest.RemoveAt(0)
                For Each def In SplitCommas(rest)
                    If def.Count = 0 Then Continue For
                    Dim dfAt = If(def(0).IsWord("DEFAULT"), 0, If(def(0).IsWord("CONSTRAINT") AndAlso def.Count > 2 AndAlso def(2).IsWord("DEFAULT"), 2, -1))
                    If dfAt >= 0 Then
                        Dim forAt = def.FindIndex(Function(x) x.IsWord("FOR"))
                        If forAt < 0 Then Throw New StubSqlException(102, "Incorrect syntax near 'DEFAULT'.", 15)
                        Dim target = cols.FirstOrDefault(Function(c) c.Name.Equals(def(forAt + 1).Text, StringComparison.OrdinalIgnoreCase))
                        If target Is Nothing Then Throw New StubSqlException(1752, "Column '" & def(forAt + 1).Text & "' in table '" & name & "' is invalid for creating a default constraint.")
                        target.DefaultSql = DefaultSql(def.GetRange(dfAt + 1, forAt - dfAt - 1))
                        Continue For
                    End If
                    If ParseTableConstraint(def, pk, pkName, uniques) Then Continue For
                    Dim nc = ParseColumn(def, pk, uniques)
                    If cols.Any(Function(c) c.Name.Equals(nc.Name, StringComparison.OrdinalIgnoreCase)) Then
                        Throw New StubSqlException(2705, "Column names in each table must be unique. Column name '" & nc.Name & "' in table '" & name & "' is specified more than once.")
                    End If
                    cols.Add(nc)
                Next
                For Each p In pk
                    Dim c = cols.FirstOrDefault(Function(x) x.Name.Equals(p, StringComparison.OrdinalIgnoreCase))
                    If c IsNot Nothing Then c.Nullable = False
                Next
            ElseIf toks(j).IsWord("DROP") Then
                Dim rest = toks.GetRange(j + 1, toks.Count - j - 1)
                If rest.Count > 0 AndAlso rest(0).IsWord("CONSTRAINT") Then
                    ' DROP CONSTRAINT always removes the primary key, whatever constraint name
                    ' follows. SQL Server drops the named constraint, which may instead be a
                    ' unique, check, foreign key or default constraint.
                    pk.Clear() : pkName = Nothing
                Else
                    If rest.Count > 0 AndAlso rest(0).IsWord("COLUMN") Then rest.RemoveAt(0)
                    For Each part In SplitCommas(rest)
                        Dim nm = part(part.Count - 1).Text
                        If cols.RemoveAll(Function(c) c.Name.Equals(nm, StringComparison.OrdinalIgnoreCase)) = 0 Then
                            Throw New StubSqlException(4924, "ALTER TABLE DROP COLUMN failed because column '" & nm & "' does not exist in table '" & name & "'.")
                        End If
                        pk.RemoveAll(Function(p) p.Equals(nm, StringComparison.OrdinalIgnoreCase))
                    Next
                End If
            Else
                Throw New StubSqlException(102, "Incorrect syntax near '" & toks(j).Text & "'.", 15)
            End If
            RebuildTable(name, cols, pk, pkName)
            Dim n = 0
            For Each u In uniques
                n += 1
                Exec("CREATE UNIQUE INDEX " & QuoteName(name & ".UQ_a" & n & "_" & DateTime.Now.Ticks) & " ON " & QuoteName(name) & " (" & String.Join(",", u.Select(AddressOf QuoteName)) & ")")
            Next
        End Sub

        Private Sub CreateView(vname As String, toks As List(Of Tok), j As Integer)
            If ObjectType(vname) IsNot Nothing Then Throw New StubSqlException(2714, "There is already an object named '" & vname & "' in the database.")
            Dim colList = ""
            If j < toks.Count AndAlso toks(j).IsOp("(") Then
                Dim cl = MatchParen(toks, j)
                colList = "(" & String.Join(",", ColumnList(toks.GetRange(j + 1, cl - j - 1)).Select(AddressOf QuoteName)) & ")"
                j = cl + 1
            End If
            If j >= toks.Count OrElse Not toks(j).IsWord("AS") Then Throw New StubSqlException(102, "Incorrect syntax near '" & vname & "'.", 15)
            Dim body = toks.GetRange(j + 1, toks.Count - j - 1)
            Dim ct = Tr.ColumnTypes(body)
            Dim items = Tr.SelectItems(body, ct)
            Exec("CREATE VIEW " & QuoteName(vname) & colList & " AS " & Tr.ToSqlite(body, ct))
            Dim cols As New List(Of ColumnInfo)
            Using cmd = Conn.CreateCommand()
                cmd.CommandText = "PRAGMA table_info(" & QuoteName(vname) & ")"
                Using r = cmd.ExecuteReader()
                    Dim k = 0
                    While r.Read()
                        Dim nm = CStr(r.GetValue(1))
                        Dim t = SqlColType.Parse(If(TypeOf r.GetValue(2) Is DBNull, "", CStr(r.GetValue(2))))
                        If t Is Nothing AndAlso items IsNot Nothing AndAlso k < items.Count Then t = items(k).Type
                        If t Is Nothing Then ct.TryGetValue(nm, t)
                        cols.Add(New ColumnInfo With {.Name = nm, .Type = t})
                        k += 1
                    End While
                End Using
            End Using
            WriteMeta(vname, "V", cols, New List(Of String), Nothing)
        End Sub

        Private Sub CreateIndex(toks As List(Of Tok), j As Integer, isUnique As Boolean)
            Dim iname = toks(j).Text
            Dim t = toks(j + 2).Text
            Dim op = j + 3
            Dim cl = MatchParen(toks, op)
            Dim parts As New List(Of String)
            For Each part In SplitCommas(toks.GetRange(op + 1, cl - op - 1))
                Dim nm = part.First(Function(x) x.IsName)
                parts.Add(QuoteName(nm.Text) & If(part.Any(Function(x) x.IsWord("DESC")), " DESC", ""))
            Next
            Dim full = t & "." & iname
            If CLng(Scalar("SELECT count(*) FROM sqlite_master WHERE type='index' AND name=" & QuoteStr(full))) > 0 Then
                Throw New StubSqlException(1913, "The operation failed because an index or statistics with name '" & iname & "' already exists on table '" & t & "'.")
            End If
            If ObjectType(t) Is Nothing Then Throw New StubSqlException(1088, "Cannot find the object """ & t & """ because it does not exist or you do not have permissions.")
            Exec("CREATE " & If(isUnique, "UNIQUE ", "") & "INDEX " & QuoteName(full) & " ON " & QuoteName(t) & " (" & String.Join(",", parts) & ")")
        End Sub

        Private Sub DropObject(objName As String, what As String, ifExists As Boolean)
            Dim xt = ObjectType(objName)
            Dim want = If(what = "VIEW", "V", "U")
            If xt <> want Then
                If ifExists Then Return
                Throw New StubSqlException(3701, "Cannot drop the " & what.ToLowerInvariant() & " '" & objName & "', because it does not exist or you do not have permission.", 11)
            End If
            Exec("DROP " & what & " " & QuoteName(objName))
            Exec("DELETE FROM __columns WHERE tbl = " & QuoteStr(objName))
            Exec("DELETE FROM __objects WHERE name = " & QuoteStr(objName))
        End Sub

        ' ---- BACKUP / RESTORE ----
        Public Function MapDiskPath(p As String) As String
            Dim s = p.Trim()
            If s.Length >= 2 AndAlso s(1) = ":"c AndAlso Char.IsLetter(s(0)) Then
                ' a Windows drive path: kept under the data folder (disk_c/...)
                s = Path.Combine(DataDir, "disk_" & Char.ToLowerInvariant(s(0)), s.Substring(2).Replace("\"c, "/"c).TrimStart("/"c))
                Directory.CreateDirectory(Path.GetDirectoryName(s))
            Else
                s = s.Replace("\"c, "/"c)
                If Not Path.IsPathRooted(s) Then s = Path.Combine(DataDir, s)
            End If
            Return s
        End Function

        Private Sub BackupRestore(toks As List(Of Tok), w As String, sink As IResultSink)
            Dim diskAt = toks.FindIndex(Function(x) x.IsWord("DISK"))
            Dim strAt = If(diskAt < 0, -1, toks.FindIndex(diskAt, Function(x) x.Kind = TK.Str))
            If strAt < 0 Then Throw New StubSqlException(102, "Incorrect syntax near '" & w & "'.", 15)
            Dim file = MapDiskPath(toks(strAt).Text)
            If w = "BACKUP" Then
                If Not toks(1).IsWord("DATABASE") Then Throw New StubSqlException(102, "Incorrect syntax near '" & toks(1).Text & "'.", 15)
                Dim src = FileFor(DataDir, toks(2).Text)
                If Not IO.File.Exists(src) Then Throw New StubSqlException(911, "Database '" & toks(2).Text & "' does not exist. Make sure that the name is entered correctly.")
                If Not Directory.Exists(Path.GetDirectoryName(file)) Then Throw New StubSqlException(3201, "Cannot open backup device '" & toks(strAt).Text & "'. Operating system error 3(The system cannot find the path specified.).")
                Dim tmp = file & ".tmp"
                IO.File.Delete(tmp)
                SqliteBackup.CopyDatabase(src, tmp)
                IO.File.Delete(file)
                IO.File.Move(tmp, file)
            Else
                If Not IO.File.Exists(file) Then Throw New StubSqlException(3201, "Cannot open backup device '" & toks(strAt).Text & "'. Operating system error 2(The system cannot find the file specified.).")
                Dim head(15) As Byte
                Using fs = IO.File.OpenRead(file)
                    fs.Read(head, 0, 16)
                End Using
                ' Backups here are plain copies of the SQLite file, so RESTORE accepts only files
                ' that begin with the SQLite header. A real SQL Server backup file is rejected
                ' with error 3241.
                If Text.Encoding.ASCII.GetString(head, 0, 15) <> "SQLite format 3" Then Throw New StubSqlException(3241, "The media family on device '" & toks(strAt).Text & "' is incorrectly formed. SQL Server cannot process this media family.")
                ' RESTORE forms other than RESTORE DATABASE, such as HEADERONLY or FILELISTONLY,
                ' do nothing and return no result set here, while SQL Server returns one.
                If toks(1).IsWord("DATABASE") Then
                    Dim target = FileFor(DataDir, toks(2).Text)
                    Dim mine = toks(2).Text.Equals(Name, StringComparison.OrdinalIgnoreCase)
                    If mine AndAlso Tr.TranCount > 0 Then Throw New StubSqlException(3021, "Cannot perform a backup or restore operation within a transaction.")
                    If mine Then Conn.Dispose() : Conn = Nothing
                    Try
                        SqliteBackup.CopyDatabase(file, target)
                    Finally
                        If mine Then Open(Name)
                    End Try
                End If
            End If
            sink.StatementDone(0, False)
        End Sub
    End Class
