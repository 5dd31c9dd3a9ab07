Imports System.IO
Imports Xunit
Imports PCLASS_B001.pub
Imports PCLASS_C001.pub

''' <summary>Rules carried by PCLASS_B001 / PCLASS_C001 (no database needed).</summary>
Public Class PclassTests

    <Fact>
    Public Sub GetCZID_IsTypeDateTimeAndAlwaysNew()
        Dim sql As New clsTSql
        Dim comm As New clsTComm
        ' Three ids taken in this order from two classes and two type codes; the checks below
        ' compare everything after the three-character type code as a number.
        Dim a As String = sql.GetCZID("311")
        Dim b As String = sql.GetCZID("311", 0)
        Dim c As String = comm.GetCZID("XSP", 1)
        ' 18 characters: the 3-character type code, 6 for today's yyMMdd, and 9 more, which the
        ' numeric comparisons below rely on.
        Assert.Equal(18, a.Length)
        Assert.StartsWith("311", a)
        Assert.Equal(Now.ToString("yyMMdd"), a.Substring(3, 6))
        ' One counter for every type code and class: each id is above the one before.
        Assert.True(CLng(b.Substring(3)) > CLng(a.Substring(3)))
        ' c comes from clsTComm with type code XSP yet must still exceed b from clsTSql with 311,
        ' so the counter cannot be kept per class or per type code.
        Assert.True(CLng(c.Substring(3)) > CLng(b.Substring(3)))
        Assert.StartsWith("XSP", c)
    End Sub

    <Fact>
    Public Sub GetSqlBySql2Access_RewritesTSqlForJet()
        Dim mdb As New clsTMdb
        ' The expected text shows each rewrite: dbo schema, COLLATE and ON [PRIMARY] are dropped;
        ' nvarchar becomes varchar, smalldatetime datetime, money currency and tinyint byte.
        Dim s As String = mdb.GetSqlBySql2Access(
            "CREATE TABLE [dbo].[DBSQL] (STRSQL nvarchar(255) COLLATE Chinese_PRC_CI_AS NULL, CRDATE smalldatetime NULL, JE money NULL, BZ tinyint NULL) ON [PRIMARY]")
        Assert.Equal("CREATE TABLE [DBSQL] (STRSQL varchar(255) NULL, CRDATE datetime NULL, JE currency NULL, BZ byte NULL)", s)
        ' The column isnull_x must stay untouched while the call isnull(数量,0) becomes
        ' IIf(IsNull(数量),0,数量); getdate() becomes Now(), and the N before a literal and the dbo.
        ' before a table are dropped.
        Assert.Equal("select isnull_x from 商品信息 where 操作时间<Now()-1 and 名称='可乐' and IIf(IsNull(数量),0,数量)>0",
                     mdb.GetSqlBySql2Access("select isnull_x from dbo.商品信息 where 操作时间<getdate()-1 and 名称=N'可乐' and isnull(数量,0)>0"))
    End Sub

    <Fact>
    Public Sub CryptStr_RoundTripDeterministicAndSearchable()
        Dim c1 As New clsTCryptStr
        Dim c2 As New clsTCryptStr
        Dim plain As String = "可口可乐 500ml 'x'"
        Dim enc As String = c1.EncryptString(plain)
        ' Two separate instances give the same cipher and each decrypts the other's output, so no
        ' per-instance random state may take part.
        Assert.Equal(enc, c2.EncryptString(plain))
        Assert.Equal(plain, c2.DecryptString(enc))
        ' The cipher must hold none of the characters in this class: the quote, %, _ and [ have
        ' meaning inside SQL literals and LIKE patterns, and the listed CJK range is excluded too.
        Assert.DoesNotMatch("[吖-咗'%_\[]", enc)
        ' Per-character: the cipher of a part lies inside the cipher of the whole (LIKE '%...%').
        Assert.Contains(c1.EncryptString("可乐"), enc)
        ' Names stored plain come back unchanged, and so do database nulls.
        Assert.Equal("可口可乐", c1.DecryptString("可口可乐"))
        ' Text that is not cipher text comes back unchanged from DecryptString, Chinese and ASCII
        ' alike.
        Assert.Equal("Cola", c1.DecryptString("Cola"))
        ' Passed as an Object, DBNull.Value is returned as DBNull.Value itself, not as a string.
        Assert.Equal(DBNull.Value, c1.DecryptString(CObj(DBNull.Value)))
    End Sub

    <Fact>
    Public Sub GetPyAbbr_GivesPinyinInitials()
        ' Each Chinese character gives the uppercase initial of its pinyin, one letter per
        ' character: four characters, four letters.
        Assert.Equal("KKKL", clsTChn.GetPyAbbr("可口可乐"))
        Assert.Equal("SPXX", clsTChn.GetPyAbbr("商品信息"))
        ' Latin letters are uppercased and digits kept, while the space and ! are dropped: 百事
        ' gives BS, then COLA and 2L.
        Assert.Equal("BSCOLA2L", clsTChn.GetPyAbbr("百事cola 2L!"))
        Assert.Equal("", clsTChn.GetPyAbbr(""))
    End Sub

    <Fact>
    Public Sub IsValidMobile_ElevenDigitsStartingWith1()
        Assert.True(clsTSms.IsValidMobile("13800138000"))
        ' Spaces around the number are trimmed before the check.
        Assert.True(clsTSms.IsValidMobile(" 19912345678 "))
        ' Eleven digits starting with 1 are not enough: a number starting 12 is refused.
        Assert.False(clsTSms.IsValidMobile("12800138000"))
        Assert.False(clsTSms.IsValidMobile("1380013800"))
        Assert.False(clsTSms.IsValidMobile("1380013800a"))
        ' Nothing gives False rather than an exception.
        Assert.False(clsTSms.IsValidMobile(Nothing))
    End Sub

    <Fact>
    Public Sub Trace_WritesErrorsAndInformationToTraceLog()
        ' A fresh GUID tag finds this run's lines in a trace.log that earlier runs may also have
        ' written to.
        Dim tag As String = Guid.NewGuid().ToString("N")
        clsTTrace.TraceError(New InvalidOperationException("err-" & tag))
        TraceInformation("登陆", "100001", "info-" & tag)
        ' The log is read right after the calls, so both writes must be finished when TraceError
        ' and TraceInformation return.
        Dim log As String = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "trace.log"))
        ' Matches treats the text as a regular expression; the tag has only hex digits, so the
        ' pattern matches literally.
        Assert.Matches("错误 InvalidOperationException: err-" & tag, log)
        ' An information line joins category, user id and message with " | ".
        Assert.Contains("信息 登陆 | 100001 | info-" & tag, log)
    End Sub

    <Fact>
    Public Sub GetDataRowToInsertSql_QuotesValuesAndSkipsNulls()
        Dim t As New DataTable("参数表")
        t.Columns.Add("CS_ID", GetType(String))
        t.Columns.Add("CS_Memo", GetType(String))
        t.Columns.Add("CO_ID", GetType(Decimal))
        t.Columns.Add("IS_USE", GetType(Boolean))
        t.Columns.Add("CS_ModiTime", GetType(DateTime))
        ' CS_Memo is left DBNull, so it must be absent from both the column list and the values.
        Dim r As DataRow = t.NewRow()
        r("CS_ID") = "O'K"
        r("CO_ID") = 12.5D
        r("IS_USE") = True
        r("CS_ModiTime") = New DateTime(2026, 1, 2, 3, 4, 5)
        ' Expected: the apostrophe doubled, the Decimal 12.5 unquoted, True written as 1, the date
        ' quoted as yyyy-MM-dd HH:mm:ss, and the table named after the DataTable.
        Assert.Equal("insert into 参数表 (CS_ID,CO_ID,IS_USE,CS_ModiTime) values ('O''K',12.5,1,'2026-01-02 03:04:05')",
                     New clsTSql().GetDataRowToInsertSql(r))
    End Sub

    <Fact>
    Public Sub EnumDbType_MatchesTheDbTypeBranchesOfClsTSpxx()
        ' clsTSpxx keeps the backend in a System.Data.DbType: AnsiString = network SQL Server,
        ' Binary = local SQL Server, Byte = Access.
        Assert.Equal(CInt(DbType.AnsiString), CInt(EnumDbType.rtSql))
        Assert.Equal(CInt(DbType.Binary), CInt(EnumDbType.ltSql))
        Assert.Equal(CInt(DbType.Byte), CInt(EnumDbType.ltMdb))
        ' SqlServerCe is another name for the same value as ltSql.
        Assert.Equal(EnumDbType.SqlServerCe, EnumDbType.ltSql)
        ' The DB setup dialog stores its connection for the WSSM start only.
        Assert.Equal(EnumDbType.ENUM_ACCESS, EnumDbType.Lx_Local)
    End Sub

End Class
