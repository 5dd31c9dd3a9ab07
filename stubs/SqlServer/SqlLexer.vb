' Part of the SQL Server stand-in (stubs/SqlServer): splits T-SQL text into tokens and statements.
Imports System.Text


    Public Enum TK
        Word
        Quoted
        Str
        Num
        Param
        Var
        Op
    End Enum

    Public Class Tok
        Public Kind As TK
        Public Text As String
        Public Sub New(k As TK, t As String)
            Kind = k : Text = t
        End Sub
        Public Function IsWord(ParamArray words As String()) As Boolean
            If Kind <> TK.Word Then Return False
            For Each w In words
                If String.Equals(Text, w, StringComparison.OrdinalIgnoreCase) Then Return True
            Next
            Return False
        End Function
        Public Function IsOp(t As String) As Boolean
            Return Kind = TK.Op AndAlso Text = t
        End Function
        Public ReadOnly Property IsName As Boolean
            Get
                Return Kind = TK.Word OrElse Kind = TK.Quoted
            End Get
        End Property
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    Public Module SqlLexer
        Private Function IsWordChar(c As Char) As Boolean
            Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "#"c OrElse c = "$"c OrElse (AscW(c) > 127 AndAlso Not Char.IsWhiteSpace(c) AndAlso Not Char.IsPunctuation(c))
        End Function

        Public Function Tokenize(sql As String) As List(Of Tok)
            Dim r As New List(Of Tok)
            Dim i = 0, n = sql.Length
            While i < n
                Dim c = sql(i)
                If Char.IsWhiteSpace(c) Then
                    i += 1
                ElseIf c = "-"c AndAlso i + 1 < n AndAlso sql(i + 1) = "-"c Then
                    While i < n AndAlso sql(i) <> vbLf : i += 1 : End While
                ElseIf c = "/"c AndAlso i + 1 < n AndAlso sql(i + 1) = "*"c Then
                    Dim j = sql.IndexOf("*/", i + 2, StringComparison.Ordinal)
                    i = If(j < 0, n, j + 2)
                ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso sql(i + 1) = "'"c) Then
                    If c <> "'"c Then i += 1
                    Dim sb As New StringBuilder()
                    i += 1
                    While True
                        If i >= n Then Throw New StubSqlException(105, "Unclosed quotation mark after the character string '" & sb.ToString() & "'.")
                        If sql(i) = "'"c Then
                            If i + 1 < n AndAlso sql(i + 1) = "'"c Then
                                sb.Append("'"c) : i += 2
                            Else
                                i += 1 : Exit While
                            End If
                        Else
                            sb.Append(sql(i)) : i += 1
                        End If
                    End While
                    r.Add(New Tok(TK.Str, sb.ToString()))
                ElseIf c = "["c Then
                    Dim sb As New StringBuilder()
                    i += 1
                    ' A missing ']' makes SQL Server report an error, but here the rest of the
                    ' batch silently becomes the identifier.
                    While i < n
                        If sql(i) = "]"c Then
                            If i + 1 < n AndAlso sql(i + 1) = "]"c Then
                                sb.Append("]"c) : i += 2
                            Else
                                i += 1 : Exit While
                            End If
                        Else
                            sb.Append(sql(i)) : i += 1
                        End If
                    End While
                    r.Add(New Tok(TK.Quoted, sb.ToString()))
                ElseIf c = """"c Then
                    ' Doubled quotes inside a double-quoted identifier are not unescaped as SQL
                    ' Server does. Double quotes always delimit identifiers here, even where SQL
                    ' Server with QUOTED_IDENTIFIER OFF would read them as strings, and an
                    ' unclosed one runs to the end.
                    Dim j = sql.IndexOf(""""c, i + 1)
                    If j < 0 Then j = n
                    r.Add(New Tok(TK.Quoted, sql.Substring(i + 1, j - i - 1)))
                    i = j + 1
                ElseIf c = "@"c Then
                    Dim j = i + 1
                    Dim isVar = j < n AndAlso sql(j) = "@"c
                    If isVar Then j += 1
                    While j < n AndAlso IsWordChar(sql(j)) : j += 1 : End While
                    r.Add(New Tok(If(isVar, TK.Var, TK.Param), sql.Substring(i, j - i)))
                    i = j
                ElseIf c = "0"c AndAlso i + 1 < n AndAlso (sql(i + 1) = "x"c OrElse sql(i + 1) = "X"c) Then
                    Dim j = i + 2
                    While j < n AndAlso Uri.IsHexDigit(sql(j)) : j += 1 : End While
                    Dim hex = sql.Substring(i + 2, j - i - 2)
                    If hex.Length Mod 2 = 1 Then hex = "0" & hex
                    r.Add(New Tok(TK.Num, "X'" & hex & "'"))
                    i = j
                ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(sql(i + 1))) Then
                    Dim j = i
                    While j < n AndAlso (Char.IsDigit(sql(j)) OrElse sql(j) = "."c) : j += 1 : End While
                    If j < n AndAlso (sql(j) = "e"c OrElse sql(j) = "E"c) AndAlso j + 1 < n AndAlso (Char.IsDigit(sql(j + 1)) OrElse ((sql(j + 1) = "-"c OrElse sql(j + 1) = "+"c) AndAlso j + 2 < n AndAlso Char.IsDigit(sql(j + 2)))) Then
                        j += 2
                        While j < n AndAlso Char.IsDigit(sql(j)) : j += 1 : End While
                    End If
                    r.Add(New Tok(TK.Num, sql.Substring(i, j - i)))
                    i = j
                ElseIf IsWordChar(c) Then
                    Dim j = i
                    While j < n AndAlso IsWordChar(sql(j)) : j += 1 : End While
                    r.Add(New Tok(TK.Word, sql.Substring(i, j - i)))
                    i = j
                Else
                    Dim two = If(i + 1 < n, sql.Substring(i, 2), "")
                    If two = "<>" OrElse two = "!=" OrElse two = ">=" OrElse two = "<=" OrElse two = "||" OrElse two = "!<" OrElse two = "!>" Then
                        r.Add(New Tok(TK.Op, If(two = "!<", ">=", If(two = "!>", "<=", two))))
                        i += 2
                    Else
                        r.Add(New Tok(TK.Op, c.ToString()))
                        i += 1
                    End If
                End If
            End While
            Return r
        End Function

        Public Function QuoteName(name As String) As String
            Return """" & name.Replace("""", """""") & """"
        End Function

        Public Function QuoteStr(s As String) As String
            Return "'" & s.Replace("'", "''") & "'"
        End Function

        ''' <summary>SQLite text of the tokens.</summary>
        Public Function Emit(toks As IEnumerable(Of Tok)) As String
            Dim sb As New StringBuilder()
            For Each t In toks
                If sb.Length > 0 Then sb.Append(" "c)
                Select Case t.Kind
                    Case TK.Quoted : sb.Append(QuoteName(t.Text))
                    Case TK.Str : sb.Append(QuoteStr(t.Text))
                    Case Else : sb.Append(t.Text)
                End Select
            Next
            Return sb.ToString()
        End Function

        Private ReadOnly StatementWords As String() = {"SELECT", "INSERT", "UPDATE", "DELETE", "CREATE", "ALTER", "DROP", "TRUNCATE", "BACKUP", "RESTORE",
            "USE", "SET", "DECLARE", "EXEC", "EXECUTE", "PRINT", "BEGIN", "COMMIT", "ROLLBACK", "IF", "SAVE"}

        ''' <summary>Splits a batch into statements: at ';', GO, and where a new statement keyword starts one.</summary>
        Public Function SplitStatements(toks As List(Of Tok)) As List(Of List(Of Tok))
            Dim res As New List(Of List(Of Tok))
            Dim cur As New List(Of Tok)
            Dim depth = 0
            Dim lead As String = Nothing      ' first word of the current statement (of the IF body when in an IF)
            Dim inIfCond = False
            Dim sawSelect = False, sawSet = False
            Dim flush = Sub()
                            If cur.Count > 0 Then res.Add(cur)
                            cur = New List(Of Tok)
                            lead = Nothing : inIfCond = False : sawSelect = False : sawSet = False
                        End Sub
            For i = 0 To toks.Count - 1
                Dim t = toks(i)
                If t.IsOp("(") Then depth += 1
                If t.IsOp(")") Then depth -= 1
                If depth = 0 AndAlso t.IsOp(";") Then flush() : Continue For
                ' GO is a batch separator handled by client tools; those tools recognise it only
                ' alone on a line, and the SQL Server engine itself rejects it. Here any top-level
                ' GO not next to a '.' ends the statement.
                If depth = 0 AndAlso t.IsWord("GO") AndAlso (cur.Count = 0 OrElse Not cur(cur.Count - 1).IsOp(".")) AndAlso (i + 1 >= toks.Count OrElse Not toks(i + 1).IsOp(".")) Then flush() : Continue For
                If depth = 0 AndAlso t.Kind = TK.Word AndAlso StatementWords.Contains(t.Text.ToUpperInvariant()) AndAlso (cur.Count = 0 OrElse Not cur(cur.Count - 1).IsOp(".")) Then
                    Dim w = t.Text.ToUpperInvariant()
                    Dim prev = If(cur.Count > 0, cur(cur.Count - 1), Nothing)
                    Dim nxt = If(i + 1 < toks.Count, toks(i + 1), Nothing)
                    Dim starts As Boolean
                    If cur.Count = 0 Then
                        starts = True
                    ElseIf inIfCond Then
                        starts = False
                        inIfCond = False
                        lead = w
                        If w = "SELECT" Then sawSelect = True
                        cur.Add(t) : Continue For
                    Else
                        Select Case w
                            Case "SELECT"
                                If prev IsNot Nothing AndAlso (prev.IsWord("UNION", "ALL", "EXCEPT", "INTERSECT", "AS")) Then
                                    starts = False
                                ElseIf lead = "INSERT" AndAlso Not sawSelect Then
                                    starts = False
                                Else
                                    starts = True
                                End If
                            Case "ALTER" : starts = nxt Is Nothing OrElse Not nxt.IsWord("COLUMN")
                            Case "DROP" : starts = Not (nxt IsNot Nothing AndAlso nxt.IsWord("COLUMN", "CONSTRAINT")) AndAlso lead <> "ALTER"
                            Case "SET" : starts = lead <> "UPDATE" AndAlso lead <> "ALTER"
                            Case "UPDATE", "DELETE" : starts = prev Is Nothing OrElse Not prev.IsWord("ON", "FOR", "AFTER")
                            Case "BEGIN", "COMMIT", "ROLLBACK", "SAVE" : starts = True
                            Case "IF" : starts = prev Is Nothing OrElse Not prev.IsWord("TABLE", "VIEW", "INDEX", "DATABASE", "PROCEDURE", "TRIGGER")
                            Case Else : starts = True
                        End Select
                    End If
                    If starts Then
                        flush()
                        lead = w
                        If w = "IF" Then inIfCond = True
                    End If
                    If w = "SELECT" Then sawSelect = True
                    If w = "SET" Then sawSet = True
                End If
                If depth = 0 AndAlso t.IsWord("VALUES") Then sawSelect = True
                cur.Add(t)
            Next
            flush()
            Return res
        End Function

        ''' <summary>Index of the ')' matching the '(' at index i.</summary>
        Public Function MatchParen(toks As List(Of Tok), i As Integer) As Integer
            Dim d = 0
            For j = i To toks.Count - 1
                If toks(j).IsOp("(") Then d += 1
                If toks(j).IsOp(")") Then
                    d -= 1
                    If d = 0 Then Return j
                End If
            Next
            Throw New StubSqlException(102, "Incorrect syntax near '('.")
        End Function

        ''' <summary>Splits tokens at top-level commas.</summary>
        Public Function SplitCommas(toks As List(Of Tok)) As List(Of List(Of Tok))
            Dim res As New List(Of List(Of Tok))
            Dim cur As New List(Of Tok)
            Dim d = 0
            For Each t In toks
                If t.IsOp("(") Then d += 1
                If t.IsOp(")") Then d -= 1
                If d = 0 AndAlso t.IsOp(",") Then
                    res.Add(cur) : cur = New List(Of Tok)
                Else
                    cur.Add(t)
                End If
            Next
            If cur.Count > 0 OrElse res.Count > 0 Then res.Add(cur)
            Return res
        End Function
    End Module

    ''' <summary>An error sent back to the client as a TDS ERROR token (class 16 unless given).</summary>
    Public Class StubSqlException
        Inherits Exception
        Public ReadOnly Number As Integer
        Public ReadOnly [Class] As Byte
        Public Sub New(number As Integer, message As String, Optional cls As Byte = 16)
            MyBase.New(message)
            Me.Number = number
            Me.Class = cls
        End Sub
    End Class
