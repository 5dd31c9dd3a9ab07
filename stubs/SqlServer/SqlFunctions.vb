' Part of the SQL Server stand-in (stubs/SqlServer): the T-SQL functions and the Chinese_PRC_CI_AS-like
' comparison that SQLite lacks, registered as SQLite functions/collation, plus date text helpers and the
' SQLite online-backup calls used by BACKUP/RESTORE DATABASE.
Imports System.Globalization
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite


    ''' <summary>Case-insensitive comparison that ignores trailing blanks, as under Chinese_PRC_CI_AS.</summary>
    <SqliteFunction(Name:="TSQLCI", FuncType:=FunctionType.Collation)>
    Public Class CollationCi
        Inherits SqliteFunction
        Public Overrides Function Compare(param1 As String, param2 As String) As Integer
            ' Ordinal ignore-case comparison orders text by UTF-16 code values, so non-ASCII text
            ' such as Chinese sorts differently than under the real Chinese_PRC_CI_AS collation,
            ' which sorts linguistically; trimming trailing blanks does match SQL Server.
            Return String.Compare((If(param1, "")).TrimEnd(" "c), (If(param2, "")).TrimEnd(" "c), StringComparison.OrdinalIgnoreCase)
        End Function
    End Class

    ''' <summary>T-SQL "+": concatenates two strings, otherwise adds numbers.</summary>
    <SqliteFunction(Name:="tsql_add", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Public Class FnAdd
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Dim a = args(0), b = args(1)
            If a Is Nothing OrElse b Is Nothing OrElse TypeOf a Is DBNull OrElse TypeOf b Is DBNull Then Return DBNull.Value
            If TypeOf a Is String AndAlso TypeOf b Is String Then Return CStr(a) & CStr(b)
            Dim da = SqlFuncs.ToNumber(a), db = SqlFuncs.ToNumber(b)
            If TypeOf da Is Long AndAlso TypeOf db Is Long Then Return CLng(da) + CLng(db)
            Return CDbl(da) + CDbl(db)
        End Function
    End Class

    ''' <summary>LEN: length without trailing blanks.</summary>
    <SqliteFunction(Name:="tsql_len", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class FnLen
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            If args(0) Is Nothing OrElse TypeOf args(0) Is DBNull Then Return DBNull.Value
            Return CLng(SqlFuncs.ToText(args(0)).TrimEnd(" "c).Length)
        End Function
    End Class

    <SqliteFunction(Name:="tsql_left", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Public Class FnLeft
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            If args(0) Is Nothing OrElse TypeOf args(0) Is DBNull OrElse args(1) Is Nothing OrElse TypeOf args(1) Is DBNull Then Return DBNull.Value
            ' CInt rounds a fractional length to the nearest integer (2.7 gives 3), while SQL
            ' Server truncates it when converting to int, so LEFT('abcd', 2.7) returns 'abc' here
            ' but 'ab' in SQL Server.
            Dim s = SqlFuncs.ToText(args(0)), n = CInt(CDbl(SqlFuncs.ToNumber(args(1))))
            If n < 0 Then Throw New ArgumentException("Invalid length parameter passed to the left function.")
            Return If(n >= s.Length, s, s.Substring(0, n))
        End Function
    End Class

    <SqliteFunction(Name:="tsql_right", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Public Class FnRight
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            If args(0) Is Nothing OrElse TypeOf args(0) Is DBNull OrElse args(1) Is Nothing OrElse TypeOf args(1) Is DBNull Then Return DBNull.Value
            Dim s = SqlFuncs.ToText(args(0)), n = CInt(CDbl(SqlFuncs.ToNumber(args(1))))
            If n < 0 Then Throw New ArgumentException("Invalid length parameter passed to the right function.")
            Return If(n >= s.Length, s, s.Substring(s.Length - n))
        End Function
    End Class

    ''' <summary>PATINDEX('%pattern%', text): 1-based position of the first match of a T-SQL LIKE pattern, else 0.</summary>
    <SqliteFunction(Name:="tsql_patindex", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Public Class FnPatindex
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            If args(0) Is Nothing OrElse TypeOf args(0) Is DBNull OrElse args(1) Is Nothing OrElse TypeOf args(1) Is DBNull Then Return DBNull.Value
            Dim pat = SqlFuncs.ToText(args(0)), s = SqlFuncs.ToText(args(1))
            Dim core = pat
            Dim anchoredStart = Not core.StartsWith("%"), anchoredEnd = Not core.EndsWith("%")
            core = core.Trim("%"c)
            Dim rx = New Regex(If(anchoredStart, "^", "") & SqlFuncs.LikeToRegex(core) & If(anchoredEnd, "$", ""), RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            Dim m = rx.Match(s)
            Return If(m.Success, CLng(m.Index + 1), 0L)
        End Function
    End Class

    <SqliteFunction(Name:="tsql_charindex", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Public Class FnCharindex
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            If args(0) Is Nothing OrElse TypeOf args(0) Is DBNull OrElse args(1) Is Nothing OrElse TypeOf args(1) Is DBNull Then Return DBNull.Value
            ' An empty search string gives 1 here, because IndexOf finds it at 0, whereas SQL
            ' Server's CHARINDEX returns 0. Its optional third start-position argument is not
            ' accepted, and case is ignored whatever the collation.
            Return CLng(SqlFuncs.ToText(args(1)).IndexOf(SqlFuncs.ToText(args(0)), StringComparison.OrdinalIgnoreCase) + 1)
        End Function
    End Class

    ''' <summary>Helpers shared by the functions, the translator and the TDS writer.</summary>
    Public Module SqlFuncs
        Public ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
        Public Const IsoFormat As String = "yyyy-MM-dd HH:mm:ss.fff"

        Public Function ToText(o As Object) As String
            If TypeOf o Is Double Then Return CDbl(o).ToString("R", Inv)
            If TypeOf o Is Byte() Then Return Encoding.UTF8.GetString(CType(o, Byte()))
            Return Convert.ToString(o, Inv)
        End Function

        ''' <summary>Long or Double from an SQLite value (text is converted as SQL Server converts it for arithmetic).</summary>
        Public Function ToNumber(o As Object) As Object
            If TypeOf o Is Long OrElse TypeOf o Is Integer Then Return CLng(o)
            If TypeOf o Is Double Then Return o
            Dim s = ToText(o).Trim()
            Dim l As Long
            If Long.TryParse(s, NumberStyles.Integer, Inv, l) Then Return l
            Dim d As Double
            ' Text such as '1.5' becomes a Double here, so '1.5' + 1 gives 2.5. SQL Server
            ' converts that text to int instead and raises the conversion error below.
            If Double.TryParse(s, NumberStyles.Float, Inv, d) Then Return d
            Throw New FormatException("Conversion failed when converting the varchar value '" & s & "' to data type int.")
        End Function

        ''' <summary>T-SQL LIKE pattern (%, _, [a-z], [^a]) as a .NET regular expression.</summary>
        Public Function LikeToRegex(p As String) As String
            Dim sb As New StringBuilder()
            Dim i = 0
            While i < p.Length
                Dim c = p(i)
                If c = "%"c Then
                    sb.Append(".*")
                ElseIf c = "_"c Then
                    sb.Append(".")
                ElseIf c = "["c AndAlso p.IndexOf("]"c, i + 1) > i Then
                    Dim j = p.IndexOf("]"c, i + 1)
                    Dim body = p.Substring(i + 1, j - i - 1)
                    Dim neg = body.StartsWith("^")
                    If neg Then body = body.Substring(1)
                    Dim cls As New StringBuilder()
                    For Each ch In body
                        cls.Append(If(ch = "-"c, "-", Regex.Escape(ch.ToString())))
                    Next
                    sb.Append("[").Append(If(neg, "^", "")).Append(cls.ToString()).Append("]")
                    i = j
                Else
                    sb.Append(Regex.Escape(c.ToString()))
                End If
                i += 1
            End While
            Return sb.ToString()
        End Function

        ''' <summary>Reads a date given as text the way SQL Server converts it: ISO forms, yyyyMMdd, then the machine's culture.</summary>
        Public Function TryParseDate(s As String, ByRef d As DateTime) As Boolean
            If s Is Nothing Then Return False
            Dim t = s.Trim()
            If t.Length = 0 OrElse Not t.Any(Function(ch) Char.IsDigit(ch)) Then Return False
            Dim formats = {IsoFormat, "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.fff", "yyyyMMdd", "yyyyMMdd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.FFFFFFF"}
            If DateTime.TryParseExact(t, formats, Inv, DateTimeStyles.AllowWhiteSpaces, d) Then Return True
            If Regex.IsMatch(t, "^\d+(\.\d+)?$") Then Return False
            ' SQL Server reads ambiguous day/month text through the session's DATEFORMAT and
            ' language settings, not through the operating system's culture, so such text may give
            ' a different date here.
            If DateTime.TryParse(t, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, d) Then Return True
            For Each cn In {"zh-CN", "en-US"}
                Try
                    If DateTime.TryParse(t, CultureInfo.GetCultureInfo(cn), DateTimeStyles.AllowWhiteSpaces, d) Then Return True
                Catch ex As CultureNotFoundException
                End Try
            Next
            Return DateTime.TryParse(t, Inv, DateTimeStyles.AllowWhiteSpaces, d)
        End Function

        ''' <summary>datetime keeps 1/300 s; smalldatetime whole minutes.</summary>
        Public Function RoundForType(d As DateTime, small As Boolean) As DateTime
            If small Then
                Dim m As DateTime
                ' Only whole seconds are checked, so 10:00:29.999 rounds down to 10:00 here. SQL
                ' Server's smalldatetime rounds 29.999 seconds up to the next minute.
                If d.Second >= 30 Then m = d.Date.AddMinutes(Math.Floor(d.TimeOfDay.TotalMinutes) + 1) Else m = d.Date.AddMinutes(Math.Floor(d.TimeOfDay.TotalMinutes))
                Return m
            End If
            Dim ticks300 = Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3, MidpointRounding.AwayFromZero)
            Return d.Date.AddMilliseconds(Math.Round(ticks300 * 10.0 / 3.0, MidpointRounding.AwayFromZero))
        End Function

        Public Function ToIso(d As DateTime) As String
            Return d.ToString(IsoFormat, Inv)
        End Function
    End Module

    ''' <summary>SQLite online backup through libsqlite3 (used for BACKUP and RESTORE DATABASE).</summary>
    Public Module SqliteBackup
        <DllImport("sqlite3", EntryPoint:="sqlite3_open_v2", CallingConvention:=CallingConvention.Cdecl)>
        Private Function open_v2(<MarshalAs(UnmanagedType.LPArray)> filename As Byte(), ByRef db As IntPtr, flags As Integer, vfs As IntPtr) As Integer
        End Function
        <DllImport("sqlite3", EntryPoint:="sqlite3_close_v2", CallingConvention:=CallingConvention.Cdecl)>
        Private Function close_v2(db As IntPtr) As Integer
        End Function
        <DllImport("sqlite3", EntryPoint:="sqlite3_backup_init", CallingConvention:=CallingConvention.Cdecl)>
        Private Function backup_init(dest As IntPtr, <MarshalAs(UnmanagedType.LPStr)> destName As String, src As IntPtr, <MarshalAs(UnmanagedType.LPStr)> srcName As String) As IntPtr
        End Function
        <DllImport("sqlite3", EntryPoint:="sqlite3_backup_step", CallingConvention:=CallingConvention.Cdecl)>
        Private Function backup_step(b As IntPtr, pages As Integer) As Integer
        End Function
        <DllImport("sqlite3", EntryPoint:="sqlite3_backup_finish", CallingConvention:=CallingConvention.Cdecl)>
        Private Function backup_finish(b As IntPtr) As Integer
        End Function
        <DllImport("sqlite3", EntryPoint:="sqlite3_busy_timeout", CallingConvention:=CallingConvention.Cdecl)>
        Private Function busy_timeout(db As IntPtr, ms As Integer) As Integer
        End Function
        <DllImport("sqlite3", EntryPoint:="sqlite3_errmsg", CallingConvention:=CallingConvention.Cdecl)>
        Private Function errmsg(db As IntPtr) As IntPtr
        End Function

        ''' <summary>Copies every page of database file src into database file dest (created if missing).</summary>
        Public Sub CopyDatabase(src As String, dest As String)
            Dim hs As IntPtr, hd As IntPtr
            Const OpenRead = 1, OpenWrite = 2, OpenCreate = 4
            If open_v2(Encoding.UTF8.GetBytes(src & vbNullChar), hs, OpenRead, IntPtr.Zero) <> 0 Then Throw New IO.IOException("Cannot open backup source " & src)
            Try
                If open_v2(Encoding.UTF8.GetBytes(dest & vbNullChar), hd, OpenWrite Or OpenCreate, IntPtr.Zero) <> 0 Then Throw New IO.IOException("Cannot open " & dest)
                Try
                    busy_timeout(hd, 10000)
                    busy_timeout(hs, 10000)
                    Dim b = backup_init(hd, "main", hs, "main")
                    If b = IntPtr.Zero Then Throw New IO.IOException(Marshal.PtrToStringAnsi(errmsg(hd)))
                    Dim rc As Integer
                    Do
                        rc = backup_step(b, -1)
                        If rc = 5 OrElse rc = 6 Then Threading.Thread.Sleep(50)
                    Loop While rc = 0 OrElse rc = 5 OrElse rc = 6
                    backup_finish(b)
                    If rc <> 101 Then Throw New IO.IOException("Backup failed (" & rc & ")")
                Finally
                    close_v2(hd)
                End Try
            Finally
                close_v2(hs)
            End Try
        End Sub
    End Module
