' Part of the SQL Server stand-in (stubs/SqlServer): rewrites the T-SQL the project sends into SQLite SQL
' (schema prefixes, TOP, LEN/LEFT/RIGHT/ISNULL/PATINDEX/CHARINDEX, GETDATE()-n, SCOPE_IDENTITY(), string "+",
' OBJECT_ID/OBJECTPROPERTY, INFORMATION_SCHEMA, date and bit literals next to datetime/bit columns) and
' works out the SQL Server type of each selected expression.
Imports System.Globalization


    ''' <summary>
    ''' Rewrites T-SQL token lists into SQLite text and works out the SQL Server type of each
    ''' SELECT-list expression. Normalize first strips schema and database prefixes, locking hints
    ''' and collation names. ToSqlite then takes column types from Schema, rewrites function calls
    ''' and @@ variables, and converts string literals compared with datetime or bit columns. It
    ''' also moves TOP to a trailing LIMIT, turns "+" into tsql_add calls and maps parameter names
    ''' through ParamMap. ScopeIdentity, RowCount, TranCount and DbName are copied into the SQL as
    ''' literals during the rewrite, so they must be set before ToSqlite runs. SelectItems and
    ''' InferExpr derive result types and give Nothing when a * or an unrecognised expression leaves
    ''' the type unknown.
    ''' </summary>
    Public Class ColumnInfo
        Public Name As String
        Public Type As SqlColType
        Public Nullable As Boolean = True
        Public Identity As Boolean
        Public Seed As Long = 1
        Public Incr As Long = 1
        Public DefaultSql As String
    End Class

    Public Interface ISchema
        ''' <summary>Columns of a table or view, Nothing when no such object.</summary>
        Function GetColumns(name As String) As List(Of ColumnInfo)
    End Interface

    Public Class SelectItem
        Public Name As String
        Public IsExpr As Boolean
        Public Type As SqlColType
    End Class

    Public Class Translator
        Public Schema As ISchema
        Public ScopeIdentity As Object = DBNull.Value
        Public RowCount As Long
        Public DbName As String = "master"
        Public TranCount As Integer
        ''' <summary>Lower-case T-SQL parameter name → SQLite parameter name.</summary>
        Public ParamMap As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        Private Shared ReadOnly NonOperandWords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
            "SELECT", "FROM", "WHERE", "AND", "OR", "NOT", "ON", "AS", "BY", "GROUP", "ORDER", "HAVING", "SET", "VALUES", "INTO",
            "IS", "LIKE", "IN", "BETWEEN", "CASE", "WHEN", "THEN", "ELSE", "END", "JOIN", "INNER", "OUTER", "CROSS", "FULL",
            "UNION", "ALL", "DISTINCT", "TOP", "DESC", "ASC", "EXISTS", "LIMIT", "UPDATE", "DELETE", "INSERT", "COLLATE", "ESCAPE",
            "WITH", "UNIQUE", "PRIMARY", "KEY", "DEFAULT", "TABLE", "VIEW", "INDEX", "CREATE", "ALTER", "DROP", "EXCEPT", "INTERSECT"}

        ''' <summary>Structural clean-up shared by every statement: dbo., [db]..x, INFORMATION_SCHEMA.X, WITH (NOLOCK), COLLATE x.</summary>
        Public Shared Function Normalize(toks As List(Of Tok)) As List(Of Tok)
            Dim r As New List(Of Tok)
            Dim i = 0
            While i < toks.Count
                Dim t = toks(i)
                If t.IsName AndAlso t.Text.Equals("dbo", StringComparison.OrdinalIgnoreCase) AndAlso i + 1 < toks.Count AndAlso toks(i + 1).IsOp(".") Then
                    If r.Count > 0 AndAlso r(r.Count - 1).IsOp(".") AndAlso r.Count >= 2 AndAlso r(r.Count - 2).IsName Then r.RemoveRange(r.Count - 2, 2)
                    i += 2 : Continue While
                End If
                ' A database prefix such as db..x is dropped here, so the name is looked up in the
                ' single SQLite database, whereas SQL Server resolves it in the named database.
                If t.IsName AndAlso i + 2 < toks.Count AndAlso toks(i + 1).IsOp(".") AndAlso toks(i + 2).IsOp(".") Then
                    i += 3 : Continue While
                End If
                If t.IsName AndAlso t.Text.Equals("INFORMATION_SCHEMA", StringComparison.OrdinalIgnoreCase) AndAlso i + 2 < toks.Count AndAlso toks(i + 1).IsOp(".") Then
                    r.Add(New Tok(TK.Word, "INFORMATION_SCHEMA_" & toks(i + 2).Text.ToUpperInvariant()))
                    i += 3 : Continue While
                End If
                If t.IsName AndAlso t.Text.Equals("sys", StringComparison.OrdinalIgnoreCase) AndAlso i + 2 < toks.Count AndAlso toks(i + 1).IsOp(".") AndAlso toks(i + 2).IsName Then
                    r.Add(New Tok(TK.Word, "sys_" & toks(i + 2).Text.ToLowerInvariant()))
                    i += 3 : Continue While
                End If
                ' Locking hints such as NOLOCK or UPDLOCK are removed here and have no effect,
                ' whereas SQL Server applies them to how the table is locked.
                If t.IsWord("WITH") AndAlso i + 1 < toks.Count AndAlso toks(i + 1).IsOp("(") AndAlso i + 2 < toks.Count AndAlso toks(i + 2).IsWord("NOLOCK", "ROWLOCK", "UPDLOCK", "HOLDLOCK", "READPAST", "TABLOCK", "TABLOCKX", "READUNCOMMITTED") Then
                    i = MatchParen(toks, i + 1) + 1 : Continue While
                End If
                ' Any collation name is replaced with TSQLCI, so the collation named in the
                ' statement is ignored, unlike SQL Server, which uses that collation.
                If t.IsWord("COLLATE") AndAlso i + 1 < toks.Count Then
                    r.Add(t) : r.Add(New Tok(TK.Word, "TSQLCI"))
                    i += 2 : Continue While
                End If
                r.Add(t)
                i += 1
            End While
            Return r
        End Function

        ''' <summary>Column name → type over every table/view the tokens name (datetime and bit columns win on a clash).</summary>
        Public Function ColumnTypes(toks As List(Of Tok)) As Dictionary(Of String, SqlColType)
            Dim d As New Dictionary(Of String, SqlColType)(StringComparer.OrdinalIgnoreCase)
            Dim seen As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            For i = 0 To toks.Count - 1
                Dim t = toks(i)
                If Not t.IsName OrElse seen.Contains(t.Text) Then Continue For
                If i + 1 < toks.Count AndAlso toks(i + 1).IsOp("(") Then Continue For
                seen.Add(t.Text)
                Dim cols = Schema?.GetColumns(t.Text)
                If cols Is Nothing Then Continue For
                For Each c In cols
                    If c.Type Is Nothing Then Continue For
                    Dim old As SqlColType = Nothing
                    If Not d.TryGetValue(c.Name, old) OrElse c.Type.IsDate OrElse c.Type.Name = "bit" Then d(c.Name) = c.Type
                Next
            Next
            ' columns of derived tables: (SELECT ..., max(x) AS y ...) a
            For i = 0 To toks.Count - 2
                If toks(i).IsOp("(") AndAlso toks(i + 1).IsWord("SELECT") Then
                    Dim c = MatchParen(toks, i)
                    Dim items = SelectItems(toks.GetRange(i + 1, c - i - 1), d)
                    If items Is Nothing Then Continue For
                    For Each it In items
                        If it.Type IsNot Nothing AndAlso it.Name <> "" AndAlso Not d.ContainsKey(it.Name) Then d(it.Name) = it.Type
                    Next
                End If
            Next
            Return d
        End Function

        ''' <summary>Rewrites a literal for a column of the given type: dates to sortable text, 'True'/'False' to 1/0.</summary>
        Public Shared Function ConvertLiteral(t As Tok, ty As SqlColType) As Tok
            If t.Kind <> TK.Str OrElse ty Is Nothing Then Return t
            If ty.IsDate Then
                Dim d As DateTime
                If t.Text.Trim() = "" Then Return New Tok(TK.Str, "1900-01-01 00:00:00.000")
                If SqlFuncs.TryParseDate(t.Text, d) Then
                    If ty.Name = "date" Then d = d.Date
                    Return New Tok(TK.Str, SqlFuncs.ToIso(SqlFuncs.RoundForType(d, ty.Name = "smalldatetime")))
                End If
            ElseIf ty.Name = "bit" Then
                If t.Text.Trim().Equals("true", StringComparison.OrdinalIgnoreCase) Then Return New Tok(TK.Num, "1")
                If t.Text.Trim().Equals("false", StringComparison.OrdinalIgnoreCase) Then Return New Tok(TK.Num, "0")
            End If
            Return t
        End Function

        Private Shared Function IsCmp(t As Tok) As Boolean
            Return t.Kind = TK.Op AndAlso (t.Text = "=" OrElse t.Text = "<>" OrElse t.Text = "!=" OrElse t.Text = "<" OrElse t.Text = ">" OrElse t.Text = "<=" OrElse t.Text = ">=")
        End Function

        ''' <summary>Converts string literals compared with (or BETWEEN-ed against) a datetime or bit column.</summary>
        Public Shared Sub ConvertComparedLiterals(toks As List(Of Tok), cols As Dictionary(Of String, SqlColType))
            If cols.Count = 0 Then Return
            Dim colAt = Function(k As Integer) As SqlColType
                            If k < 0 OrElse k >= toks.Count OrElse Not toks(k).IsName Then Return Nothing
                            If k + 1 < toks.Count AndAlso (toks(k + 1).IsOp("(") OrElse toks(k + 1).IsOp(".")) Then Return Nothing
                            Dim ty As SqlColType = Nothing
                            cols.TryGetValue(toks(k).Text, ty)
                            Return ty
                        End Function
            For i = 0 To toks.Count - 1
                If toks(i).Kind <> TK.Str Then Continue For
                Dim ty As SqlColType = Nothing
                If i >= 2 AndAlso IsCmp(toks(i - 1)) Then ty = colAt(i - 2)
                If ty Is Nothing AndAlso i + 2 < toks.Count AndAlso IsCmp(toks(i + 1)) Then ty = colAt(i + 2)
                If ty Is Nothing AndAlso i >= 2 AndAlso toks(i - 1).IsWord("BETWEEN") Then
                    ty = colAt(i - 2)
                    If ty Is Nothing AndAlso i >= 3 AndAlso toks(i - 2).IsWord("NOT") Then ty = colAt(i - 3)
                End If
                If ty Is Nothing AndAlso i >= 4 AndAlso toks(i - 1).IsWord("AND") AndAlso toks(i - 2).Kind = TK.Str AndAlso toks(i - 3).IsWord("BETWEEN") Then
                    ty = colAt(i - 4)
                    If ty Is Nothing AndAlso i >= 5 AndAlso toks(i - 4).IsWord("NOT") Then ty = colAt(i - 5)
                End If
                If ty IsNot Nothing Then toks(i) = ConvertLiteral(toks(i), ty)
            Next
        End Sub

        ''' <summary>The full rewrite of a SELECT/INSERT/UPDATE/DELETE (already normalized) into SQLite text.</summary>
        Public Function ToSqlite(toksIn As List(Of Tok), Optional cols As Dictionary(Of String, SqlColType) = Nothing) As String
            Dim toks = New List(Of Tok)(toksIn)
            If cols Is Nothing Then cols = ColumnTypes(toks)
            toks = RewriteFunctions(toks)
            ConvertComparedLiterals(toks, cols)
            toks = RewriteTop(toks)
            toks = RewritePlus(toks)
            For i = 0 To toks.Count - 1
                Dim t = toks(i)
                If t.Kind = TK.Param Then
                    Dim mapped As String = Nothing
                    If Not ParamMap.TryGetValue(t.Text, mapped) Then Throw New StubSqlException(137, "Must declare the scalar variable """ & t.Text & """.", 15)
                    toks(i) = New Tok(TK.Param, mapped)
                End If
            Next
            Return Emit(toks)
        End Function

        Private Shared Function NowLiteral(days As Double) As Tok
            Return New Tok(TK.Str, SqlFuncs.ToIso(SqlFuncs.RoundForType(DateTime.Now.AddDays(days), False)))
        End Function

        Private Function RewriteFunctions(toks As List(Of Tok)) As List(Of Tok)
            Dim r As New List(Of Tok)
            Dim i = 0
            While i < toks.Count
                Dim t = toks(i)
                Dim call_ = t.Kind = TK.Word AndAlso i + 1 < toks.Count AndAlso toks(i + 1).IsOp("(") AndAlso (r.Count = 0 OrElse Not r(r.Count - 1).IsOp("."))
                If t.Kind = TK.Var Then
                    Select Case t.Text.ToUpperInvariant()
                        ' @@IDENTITY yields the same ScopeIdentity value as SCOPE_IDENTITY here;
                        ' in SQL Server, @@IDENTITY also reflects inserts made in other scopes,
                        ' such as triggers.
                        Case "@@IDENTITY" : r.Add(LiteralOf(ScopeIdentity))
                        Case "@@ROWCOUNT" : r.Add(New Tok(TK.Num, RowCount.ToString(SqlFuncs.Inv)))
                        Case "@@TRANCOUNT" : r.Add(New Tok(TK.Num, TranCount.ToString(SqlFuncs.Inv)))
                        ' @@ERROR is always 0 here, whereas SQL Server returns the error number of
                        ' the previous statement. @@SPID and @@SERVERNAME are also fixed values
                        ' rather than the real session id and server name.
                        Case "@@ERROR" : r.Add(New Tok(TK.Num, "0"))
                        Case "@@SPID" : r.Add(New Tok(TK.Num, "51"))
                        Case "@@VERSION" : r.Add(New Tok(TK.Str, "Microsoft SQL Server 2008 (stand-in on SQLite)"))
                        Case "@@SERVERNAME" : r.Add(New Tok(TK.Str, "127.0.0.1"))
                        ' Other global variables, such as @@FETCH_STATUS, raise error 137 here,
                        ' although SQL Server returns values for them.
                        Case Else : Throw New StubSqlException(137, "Must declare the scalar variable """ & t.Text & """.", 15)
                    End Select
                    i += 1 : Continue While
                End If
                If t.IsWord("CURRENT_TIMESTAMP") Then r.Add(NowLiteral(0)) : i += 1 : Continue While
                If Not call_ Then r.Add(t) : i += 1 : Continue While
                Dim close = MatchParen(toks, i + 1)
                Dim name = t.Text.ToUpperInvariant()
                Select Case name
                    Case "GETDATE", "SYSDATETIME", "GETUTCDATE"
                        Dim days = 0.0
                        Dim j = close + 1
                        If j + 1 < toks.Count AndAlso (toks(j).IsOp("-") OrElse toks(j).IsOp("+")) AndAlso toks(j + 1).Kind = TK.Num Then
                            days = Double.Parse(toks(j + 1).Text, SqlFuncs.Inv) * If(toks(j).IsOp("-"), -1, 1)
                            j += 2
                        End If
                        Dim lit = NowLiteral(days)
                        If name = "GETUTCDATE" Then lit = New Tok(TK.Str, SqlFuncs.ToIso(SqlFuncs.RoundForType(DateTime.UtcNow.AddDays(days), False)))
                        r.Add(lit)
                        i = j : Continue While
                    ' IDENT_CURRENT ignores its table argument and returns ScopeIdentity, unlike
                    ' SQL Server, which returns the last identity value generated for the named
                    ' table.
                    Case "SCOPE_IDENTITY", "IDENT_CURRENT"
                        r.Add(LiteralOf(ScopeIdentity))
                        i = close + 1 : Continue While
                    ' DB_NAME ignores any database id argument and always returns DbName, whereas
                    ' SQL Server returns the name of the database with that id.
                    Case "DB_NAME"
                        r.Add(New Tok(TK.Str, DbName))
                        i = close + 1 : Continue While
                    ' OBJECT_ID matches only the last part of the name and ignores the optional
                    ' object-type argument, whereas SQL Server resolves the schema and filters by
                    ' type.
                    Case "OBJECT_ID"
                        Dim args = toks.GetRange(i + 2, close - i - 2)
                        Dim nm = If(args.Count > 0 AndAlso args(0).Kind = TK.Str, ObjectNameOf(args(0).Text), "")
                        r.AddRange(Tokenize("(SELECT id FROM __objects WHERE name = " & QuoteStr(nm) & ")"))
                        i = close + 1 : Continue While
                    Case "OBJECTPROPERTY"
                        Dim parts = SplitCommas(toks.GetRange(i + 2, close - i - 2))
                        Dim prop = If(parts.Count > 1 AndAlso parts(1).Count > 0, parts(1)(0).Text.ToUpperInvariant(), "")
                        ' Any property other than IsView or IsProcedure is tested as a user-table
                        ' check here, whereas SQL Server supports many more properties and returns
                        ' NULL for an unknown name.
                        Dim xt = If(prop = "ISVIEW", "'V'", If(prop = "ISPROCEDURE", "'P'", "'U'"))
                        r.AddRange(Tokenize("(SELECT CASE WHEN xtype = " & xt & " THEN 1 ELSE 0 END FROM __objects WHERE id = ("))
                        r.AddRange(RewriteFunctions(parts(0)))
                        r.Add(New Tok(TK.Op, ")")) : r.Add(New Tok(TK.Op, ")"))
                        i = close + 1 : Continue While
                End Select
                Dim newName As String = Nothing
                Select Case name
                    Case "LEN" : newName = "tsql_len"
                    Case "LEFT" : newName = "tsql_left"
                    Case "RIGHT" : newName = "tsql_right"
                    Case "ISNULL" : newName = "ifnull"
                    Case "PATINDEX" : newName = "tsql_patindex"
                    Case "CHARINDEX" : newName = "tsql_charindex"
                    ' DATALENGTH is mapped to SQLite length, which counts characters for text,
                    ' whereas SQL Server DATALENGTH counts bytes (two per nvarchar character).
                    Case "DATALENGTH" : newName = "length"
                    Case "COUNT_BIG" : newName = "count"
                    Case "NEWID" : newName = "randomblob"
                End Select
                r.Add(If(newName Is Nothing, t, New Tok(TK.Word, newName)))
                r.Add(toks(i + 1))
                r.AddRange(RewriteFunctions(toks.GetRange(i + 2, close - i - 2)))
                r.Add(toks(close))
                i = close + 1
            End While
            Return r
        End Function

        Public Shared Function ObjectNameOf(s As String) As String
            Dim parts = s.Replace("[", "").Replace("]", "").Split("."c)
            Return parts(parts.Length - 1).Trim()
        End Function

        Private Shared Function LiteralOf(v As Object) As Tok
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return New Tok(TK.Word, "NULL")
            If TypeOf v Is String Then Return New Tok(TK.Str, CStr(v))
            Return New Tok(TK.Num, Convert.ToString(v, SqlFuncs.Inv))
        End Function

        ''' <summary>SELECT [DISTINCT] TOP n ... → SELECT ... LIMIT n (at the end of that SELECT's scope).</summary>
        Private Shared Function RewriteTop(toksIn As List(Of Tok)) As List(Of Tok)
            Dim toks = New List(Of Tok)(toksIn)
            Dim i = 0
            While i < toks.Count
                If toks(i).IsWord("TOP") AndAlso i > 0 AndAlso (toks(i - 1).IsWord("SELECT") OrElse (toks(i - 1).IsWord("DISTINCT", "ALL") AndAlso i > 1 AndAlso toks(i - 2).IsWord("SELECT"))) Then
                    Dim n As List(Of Tok)
                    Dim endTop As Integer
                    If i + 1 < toks.Count AndAlso toks(i + 1).IsOp("(") Then
                        Dim c = MatchParen(toks, i + 1)
                        n = toks.GetRange(i + 2, c - i - 2)
                        endTop = c + 1
                    Else
                        n = New List(Of Tok) From {toks(i + 1)}
                        endTop = i + 2
                    End If
                    ' TOP n PERCENT and WITH TIES both become a plain LIMIT n here. As a result, n
                    ' is treated as a row count and tied rows are not added, unlike in SQL Server.
                    If endTop < toks.Count AndAlso toks(endTop).IsWord("PERCENT") Then endTop += 1
                    If endTop + 1 < toks.Count AndAlso toks(endTop).IsWord("WITH") AndAlso toks(endTop + 1).IsWord("TIES") Then endTop += 2
                    toks.RemoveRange(i, endTop - i)
                    ' scope end: the ')' closing the level of this SELECT, or the end
                    Dim d = 0, k = i
                    While k < toks.Count
                        If toks(k).IsOp("(") Then d += 1
                        If toks(k).IsOp(")") Then
                            If d = 0 Then Exit While
                            d -= 1
                        End If
                        k += 1
                    End While
                    Dim ins As New List(Of Tok) From {New Tok(TK.Word, "LIMIT")}
                    ins.AddRange(n)
                    toks.InsertRange(k, ins)
                End If
                i += 1
            End While
            Return toks
        End Function

        ' ---- T-SQL "+" → tsql_add(a, b), keeping * / % precedence ----
        Private Class Unit
            Public Toks As New List(Of Tok)
        End Class

        Private Shared Function RewritePlus(toks As List(Of Tok)) As List(Of Tok)
            ' items: tokens, with parenthesised groups already rewritten
            Dim items As New List(Of List(Of Tok))
            Dim i = 0
            While i < toks.Count
                If toks(i).IsOp("(") Then
                    Dim c = MatchParen(toks, i)
                    Dim g As New List(Of Tok) From {toks(i)}
                    g.AddRange(RewritePlus(toks.GetRange(i + 1, c - i - 1)))
                    g.Add(toks(c))
                    items.Add(g)
                    i = c + 1
                Else
                    items.Add(New List(Of Tok) From {toks(i)})
                    i += 1
                End If
            End While
            Dim res As New List(Of Tok)
            Dim k = 0
            While k < items.Count
                Dim units As New List(Of List(Of Tok))
                Dim ops As New List(Of String)
                Dim kk = ParseUnit(items, k, units, res)
                If kk < 0 Then
                    res.AddRange(items(k)) : k += 1 : Continue While
                End If
                k = kk
                While k + 1 < items.Count AndAlso IsArith(items(k))
                    Dim save = units.Count
                    Dim nk = ParseUnit(items, k + 1, units, Nothing)
                    If nk < 0 Then Exit While
                    ops.Add(items(k)(0).Text)
                    k = nk
                End While
                If ops.Contains("+") Then
                    ' terms split at + / -
                    Dim acc As List(Of Tok) = Nothing
                    Dim term As New List(Of Tok)(units(0))
                    Dim pendingOp As String = Nothing
                    For u = 1 To units.Count
                        Dim op = If(u <= ops.Count, ops(u - 1), Nothing)
                        If op IsNot Nothing AndAlso op <> "+" AndAlso op <> "-" Then
                            term.Add(New Tok(TK.Op, op)) : term.AddRange(units(u))
                            Continue For
                        End If
                        If acc Is Nothing Then
                            acc = term
                        ElseIf pendingOp = "+" Then
                            Dim n As New List(Of Tok) From {New Tok(TK.Word, "tsql_add"), New Tok(TK.Op, "(")}
                            n.AddRange(acc) : n.Add(New Tok(TK.Op, ",")) : n.AddRange(term) : n.Add(New Tok(TK.Op, ")"))
                            acc = n
                        Else
                            acc.Add(New Tok(TK.Op, "-")) : acc.AddRange(term)
                        End If
                        pendingOp = op
                        If u < units.Count Then term = New List(Of Tok)(units(u))
                    Next
                    res.AddRange(acc)
                Else
                    res.AddRange(units(0))
                    For u = 1 To units.Count - 1
                        res.Add(New Tok(TK.Op, ops(u - 1))) : res.AddRange(units(u))
                    Next
                End If
            End While
            Return res
        End Function

        Private Shared Function IsArith(item As List(Of Tok)) As Boolean
            If item.Count <> 1 OrElse item(0).Kind <> TK.Op Then Return False
            Dim s = item(0).Text
            Return s = "+" OrElse s = "-" OrElse s = "*" OrElse s = "/" OrElse s = "%"
        End Function

        ''' <summary>Parses one operand (with an optional sign) at items(k); returns the next index or -1 when none starts there.</summary>
        Private Shared Function ParseUnit(items As List(Of List(Of Tok)), k As Integer, units As List(Of List(Of Tok)), prevOut As List(Of Tok)) As Integer
            Dim u As New List(Of Tok)
            Dim j = k
            If j < items.Count AndAlso items(j).Count = 1 AndAlso (items(j)(0).IsOp("-") OrElse items(j)(0).IsOp("+")) Then
                ' a sign only when no operand stands before it (handled by caller order)
                If prevOut Is Nothing Then
                    u.AddRange(items(j)) : j += 1
                End If
            End If
            If j >= items.Count Then Return -1
            Dim it = items(j)
            If it.Count > 1 Then
                u.AddRange(it) : j += 1
            Else
                Dim t = it(0)
                Select Case t.Kind
                    Case TK.Str, TK.Num, TK.Param, TK.Var
                        u.Add(t) : j += 1
                    Case TK.Word, TK.Quoted
                        If t.Kind = TK.Word AndAlso NonOperandWords.Contains(t.Text) Then Return -1
                        u.Add(t) : j += 1
                        While j + 1 < items.Count AndAlso items(j).Count = 1 AndAlso items(j)(0).IsOp(".") AndAlso items(j + 1).Count = 1 AndAlso (items(j + 1)(0).IsName OrElse items(j + 1)(0).IsOp("*"))
                            u.Add(items(j)(0)) : u.Add(items(j + 1)(0)) : j += 2
                        End While
                        If j < items.Count AndAlso items(j).Count > 1 AndAlso t.Kind = TK.Word Then
                            u.AddRange(items(j)) : j += 1
                        End If
                    Case Else
                        Return -1
                End Select
            End If
            units.Add(u)
            Return j
        End Function

        ' ---- result types of a SELECT list ----

        ''' <summary>Items of the top-level SELECT list, Nothing when it holds a * (then the declared types are used).</summary>
        Public Function SelectItems(toks As List(Of Tok), cols As Dictionary(Of String, SqlColType)) As List(Of SelectItem)
            If toks.Count = 0 OrElse Not toks(0).IsWord("SELECT") Then Return Nothing
            Dim i = 1
            If i < toks.Count AndAlso toks(i).IsWord("DISTINCT", "ALL") Then i += 1
            If i < toks.Count AndAlso toks(i).IsWord("TOP") Then
                If i + 1 < toks.Count AndAlso toks(i + 1).IsOp("(") Then i = MatchParen(toks, i + 1) + 1 Else i += 2
                If i < toks.Count AndAlso toks(i).IsWord("PERCENT") Then i += 1
            End If
            Dim lst As New List(Of Tok)
            Dim d = 0
            While i < toks.Count
                Dim t = toks(i)
                If t.IsOp("(") Then d += 1
                If t.IsOp(")") Then d -= 1
                If d = 0 AndAlso t.IsWord("FROM", "INTO", "WHERE", "GROUP", "ORDER", "HAVING", "UNION", "EXCEPT", "INTERSECT") Then Exit While
                lst.Add(t)
                i += 1
            End While
            Dim res As New List(Of SelectItem)
            For Each item In SplitCommas(lst)
                If item.Count = 0 Then Return Nothing
                If item(item.Count - 1).IsOp("*") Then Return Nothing
                Dim expr = item
                Dim alias_ As String = Nothing
                Dim n = item.Count
                If n >= 3 AndAlso item(n - 2).IsWord("AS") AndAlso (item(n - 1).IsName OrElse item(n - 1).Kind = TK.Str) Then
                    alias_ = item(n - 1).Text : expr = item.GetRange(0, n - 2)
                ElseIf n >= 3 AndAlso item(0).IsName AndAlso item(1).IsOp("=") Then
                    alias_ = item(0).Text : expr = item.GetRange(2, n - 2)
                ElseIf n >= 2 AndAlso (item(n - 1).IsName OrElse item(n - 1).Kind = TK.Str) AndAlso Not item(n - 1).IsWord("END") Then
                    Dim p = item(n - 2)
                    If Not (p.Kind = TK.Op AndAlso p.Text <> ")") AndAlso Not (p.Kind = TK.Word AndAlso NonOperandWords.Contains(p.Text)) Then
                        alias_ = item(n - 1).Text : expr = item.GetRange(0, n - 1)
                    End If
                End If
                Dim si As New SelectItem()
                Dim isRef = (expr.Count = 1 AndAlso expr(0).IsName) OrElse (expr.Count = 3 AndAlso expr(0).IsName AndAlso expr(1).IsOp(".") AndAlso expr(2).IsName)
                si.IsExpr = Not isRef
                si.Name = If(alias_, If(isRef, expr(expr.Count - 1).Text, ""))
                si.Type = InferExpr(expr, cols)
                res.Add(si)
            Next
            Return res
        End Function

        Public Shared Function InferExpr(expr As List(Of Tok), cols As Dictionary(Of String, SqlColType)) As SqlColType
            If expr.Count = 0 Then Return Nothing
            ' a whole call: fn( ... )
            If expr(0).Kind = TK.Word AndAlso expr.Count >= 3 AndAlso expr(1).IsOp("(") AndAlso MatchParen(expr, 1) = expr.Count - 1 Then
                Dim inner = expr.GetRange(2, expr.Count - 3)
                Dim args = SplitCommas(inner)
                Select Case expr(0).Text.ToUpperInvariant()
                    Case "COUNT" : Return SqlColType.Make("int")
                    Case "COUNT_BIG" : Return SqlColType.Make("bigint")
                    Case "SUM", "AVG"
                        If inner.Count > 0 AndAlso inner(0).IsWord("DISTINCT") Then inner = inner.GetRange(1, inner.Count - 1)
                        Dim t = InferExpr(inner, cols)
                        If t Is Nothing Then Return Nothing
                        Select Case t.Name
                            Case "tinyint", "smallint", "int", "bit" : Return SqlColType.Make("int")
                            Case "bigint" : Return SqlColType.Make("bigint")
                            Case "money", "smallmoney" : Return SqlColType.Make("money")
                            Case "decimal", "numeric" : Return SqlColType.Make("decimal", 0, 38, If(expr(0).Text.ToUpperInvariant() = "AVG", Math.Max(6, t.Scale), t.Scale))
                            Case "real", "float" : Return SqlColType.Make("float")
                            Case Else : Return Nothing
                        End Select
                    Case "MAX", "MIN", "ABS", "ROUND", "FLOOR", "CEILING", "ISNULL", "COALESCE", "IFNULL"
                        Return InferExpr(args(0), cols)
                    Case "LEN", "PATINDEX", "CHARINDEX", "DATALENGTH", "DATEDIFF", "YEAR", "MONTH", "DAY" : Return SqlColType.Make("int")
                    ' NEWID is typed here as nvarchar(4000), whereas SQL Server returns
                    ' uniqueidentifier.
                    Case "LEFT", "RIGHT", "SUBSTRING", "UPPER", "LOWER", "LTRIM", "RTRIM", "REPLACE", "DB_NAME", "NEWID", "SPACE"
                        Return SqlColType.Make("nvarchar", 4000)
                    ' SYSDATETIME is typed here as datetime, whereas SQL Server returns datetime2.
                    Case "GETDATE", "SYSDATETIME", "GETUTCDATE", "DATEADD" : Return SqlColType.Make("datetime")
                    Case "SCOPE_IDENTITY", "IDENT_CURRENT" : Return SqlColType.Make("decimal", 0, 38, 0)
                    Case "OBJECT_ID" : Return SqlColType.Make("int")
                    Case "CAST"
                        Dim asAt = inner.FindIndex(Function(x) x.IsWord("AS"))
                        If asAt >= 0 Then Return SqlColType.Parse(String.Join("", inner.Skip(asAt + 1).Select(Function(x) x.Text)))
                        Return Nothing
                    Case "CONVERT"
                        If args.Count > 0 Then Return SqlColType.Parse(String.Join("", args(0).Select(Function(x) x.Text)))
                        Return Nothing
                End Select
            End If
            If expr(0).IsWord("CASE") Then
                Dim thenAt = expr.FindIndex(Function(x) x.IsWord("THEN"))
                If thenAt > 0 Then
                    Dim stopAt = expr.FindIndex(thenAt + 1, Function(x) x.IsWord("WHEN", "ELSE", "END"))
                    If stopAt > thenAt Then Return InferExpr(expr.GetRange(thenAt + 1, stopAt - thenAt - 1), cols)
                End If
                Return Nothing
            End If
            ' general expression: highest-ranked operand type; text with "+" is text
            Dim best As SqlColType = Nothing
            Dim sawText = False, sawPlus = False
            Dim i = 0
            While i < expr.Count
                Dim t = expr(i)
                Dim cand As SqlColType = Nothing
                If t.Kind = TK.Word AndAlso i + 1 < expr.Count AndAlso expr(i + 1).IsOp("(") Then
                    Dim c = MatchParen(expr, i + 1)
                    cand = InferExpr(expr.GetRange(i, c - i + 1), cols)
                    i = c + 1
                Else
                    Select Case t.Kind
                        Case TK.Num
                            If t.Text.StartsWith("X'") Then
                                cand = SqlColType.Make("varbinary", 8000)
                            ElseIf t.Text.Contains(".") OrElse t.Text.ToUpperInvariant().Contains("E") Then
                                Dim sc = If(t.Text.Contains("."), t.Text.Length - t.Text.IndexOf("."c) - 1, 0)
                                cand = SqlColType.Make("decimal", 0, Math.Max(t.Text.Length - 1, 1), sc)
                            Else
                                Dim l As Long
                                cand = If(Long.TryParse(t.Text, l) AndAlso (l > Integer.MaxValue), SqlColType.Make("decimal", 0, t.Text.Length, 0), SqlColType.Make("int"))
                            End If
                        Case TK.Str
                            cand = SqlColType.Make("varchar", Math.Max(1, t.Text.Length))
                        Case TK.Var
                            cand = If(t.Text.Equals("@@IDENTITY", StringComparison.OrdinalIgnoreCase), SqlColType.Make("decimal", 0, 38, 0),
                                   If(t.Text.ToUpperInvariant().StartsWith("@@VERSION") OrElse t.Text.ToUpperInvariant().StartsWith("@@SERVERNAME"), SqlColType.Make("nvarchar", 128), SqlColType.Make("int")))
                        Case TK.Word, TK.Quoted
                            If Not (i + 1 < expr.Count AndAlso expr(i + 1).IsOp(".")) Then cols.TryGetValue(t.Text, cand)
                        Case TK.Op
                            If t.Text = "+" Then sawPlus = True
                    End Select
                    i += 1
                End If
                If cand IsNot Nothing Then
                    If cand.IsText Then
                        sawText = True
                    ElseIf best Is Nothing OrElse cand.Rank > best.Rank Then
                        best = cand
                    ElseIf cand.Rank = best.Rank AndAlso cand.IsExact AndAlso cand.Name.StartsWith("dec") Then
                        best = SqlColType.Make("decimal", 0, Math.Max(cand.Precision, best.Precision), Math.Max(cand.Scale, best.Scale))
                    End If
                End If
            End While
            If sawText AndAlso (best Is Nothing OrElse sawPlus AndAlso expr.Count > 1 AndAlso best.Rank < 20) Then
                If best Is Nothing OrElse sawPlus Then Return SqlColType.Make("nvarchar", 4000)
            End If
            If sawText AndAlso best IsNot Nothing AndAlso expr.Count = 1 Then Return SqlColType.Make("nvarchar", 4000)
            Return best
        End Function
    End Class
