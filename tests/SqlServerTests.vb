Imports System.Data.SqlClient
Imports System.IO
Imports PCLASS_B001.pub
Imports Xunit

''' <summary>The SQL Server stand-in (stubs/SqlServer) as the project reaches it: through clsTSql.</summary>
Public Class SqlServerTests

    Private Shared Function Connect(dbName As String) As clsTSql
        Dim s As New clsTSql()
        s.ConnToSQLServer(TestServers.SqlServer, dbName, "sa", "stub")
        Return s
    End Function

    ' 商品采购 as clsTSpxx.CreateOrAlterTableSpcg creates it, and an UpdateTableSchema column
    Private Shared ReadOnly DdlSpcg As String = "CREATE TABLE [dbo].[商品采购]( " & vbCrLf &
        "[操作ID] [varchar](48) COLLATE Chinese_PRC_CI_AS NOT NULL ," & vbCrLf &
        "[商品名称] [varchar](100) COLLATE Chinese_PRC_CI_AS NULL ," & vbCrLf &
        "[参考进价] [money] NULL ," & vbCrLf & "[数量] [int] NULL ," & vbCrLf &
        "[操作时间] [datetime] NULL ," & vbCrLf & "[删除标志] [int] NULL" & vbCrLf & ")" & vbCrLf

    <Fact>
    Public Sub CreatesTableAndKeepsChineseTextDecimalsAndDates()
        Dim s = Connect(TestServers.NewDatabaseName("ddl"))
        Assert.False(s.IsExistTable("商品采购"))
        s.ExecuteSQL(DdlSpcg)
        s.ExecuteSQL("alter table 商品采购 add 进货单操作ID varchar(24) null")
        Assert.True(s.IsExistTable("商品采购"))
        Assert.True(s.IsExistTableColumn("商品采购", "进货单操作ID"))

        Dim t0 As New DateTime(2024, 5, 1, 9, 30, 0)
        ' a literal insert with the date in the machine's culture, as clsTSpxx.InsertSpxs writes it
        s.ExecuteSQL("insert into 商品采购 (操作ID,商品名称,参考进价,数量,操作时间,删除标志) values ('" & s.GetCZID("312") & "','可口可乐',2.35,12,'" & t0.ToString() & "',0)")
        ' and a row through InsertData (parameters)
        Dim tbl = s.GetDataSet("select * from 商品采购 where 1=0", "商品采购").Tables(0)
        Dim row = tbl.NewRow()
        row("操作ID") = s.GetCZID("312") : row("商品名称") = "雪碧" : row("参考进价") = 1.5D : row("数量") = 4 : row("操作时间") = t0.AddDays(3) : row("删除标志") = 0
        tbl.Rows.Add(row)
        Assert.Equal(1, s.InsertData(row))

        Dim ds = s.GetDataSet("select 商品名称,参考进价,数量,操作时间 from 商品采购 where (操作时间 between '" & t0.AddDays(-1).ToString() & "' and '" & t0.AddDays(1).ToString() & "')", "r")
        Assert.Equal(1, ds.Tables(0).Rows.Count)
        Dim r = ds.Tables(0).Rows(0)
        Assert.Equal("可口可乐", CStr(r("商品名称")))
        Assert.Equal(2.35D, Assert.IsType(Of Decimal)(r("参考进价")))
        Assert.Equal(12, Assert.IsType(Of Integer)(r("数量")))
        Assert.Equal(t0, Assert.IsType(Of DateTime)(r("操作时间")))
        Dim sum = s.GetDataSet("select count(1) as n, sum(参考进价*数量) as 金额 from 商品采购 where 删除标志=0", "t").Tables(0).Rows(0)
        Assert.Equal(2, Assert.IsType(Of Integer)(sum("n")))
        Assert.Equal(34.2D, Assert.IsType(Of Decimal)(sum("金额")))
    End Sub

    <Fact>
    Public Sub TableAdapterInsertReadsBackScopeIdentity()
        Dim s = Connect(TestServers.NewDatabaseName("ta"))
        s.ExecuteSQL("CREATE TABLE [dbo].[VVUSERS] ([VV_ID] [decimal](10, 0) IDENTITY (1, 1) NOT NULL, [VV_NAME] [varchar] (30) NOT NULL, " &
                     "[STATE] [tinyint] NULL, [LogTime] [smalldatetime] NULL, CONSTRAINT [PK_VVUSERS] PRIMARY KEY CLUSTERED ([VV_ID]) ON [PRIMARY]) ON [PRIMARY]")
        Using cmd As New SqlCommand("INSERT INTO [dbo].[VVUSERS] ([VV_NAME], [STATE], [LogTime]) VALUES (@VV_NAME, @STATE, @LogTime);" & vbCrLf &
                                    "SELECT VV_ID, VV_NAME, STATE, LogTime FROM VVUSERS WHERE (VV_ID = SCOPE_IDENTITY())", s.cnnData)
            cmd.Parameters.Add("@VV_NAME", SqlDbType.VarChar, 0, "VV_NAME")
            cmd.Parameters.Add("@STATE", SqlDbType.TinyInt, 0, "STATE")
            cmd.Parameters.Add("@LogTime", SqlDbType.SmallDateTime, 0, "LogTime")
            s.cnnData.Open()
            Try
                For i = 1 To 2
                    cmd.Parameters("@VV_NAME").Value = "店员" & i
                    cmd.Parameters("@STATE").Value = CByte(i)
                    cmd.Parameters("@LogTime").Value = New DateTime(2024, 5, i, 8, 0, 0)
                    Dim t As New DataTable()
                    t.Load(cmd.ExecuteReader())
                    Assert.Equal(CDec(i), Assert.IsType(Of Decimal)(t.Rows(0)("VV_ID")))
                    Assert.Equal("店员" & i, CStr(t.Rows(0)("VV_NAME")))
                    Assert.Equal(CByte(i), Assert.IsType(Of Byte)(t.Rows(0)("STATE")))
                Next
            Finally
                s.cnnData.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub BadStatementThrowsSqlException()
        Dim s = Connect(TestServers.NewDatabaseName("err"))
        Dim ex = Assert.Throws(Of SqlException)(Sub() s.ExecuteSQL("select * from 不存在的表"))
        Assert.Contains("不存在的表", ex.Message)
        Assert.False(s.IsExistTable("不存在的表"))
    End Sub

    <Fact>
    Public Sub BacksUpDatabaseToDiskAndRestoresIt()
        Dim name = TestServers.NewDatabaseName("bak")
        Dim s = Connect(name)
        s.ExecuteSQL("CREATE TABLE [dbo].[CNCITY] ( " & vbCrLf & "[NumberId]" & vbTab & "varchar(12) NOT NULL," & vbCrLf & "[City]" & vbTab & "varchar(15) NULL" & vbCrLf & ")" & vbCrLf)
        s.ExecuteSQL("insert into CNCITY (NumberId,City) values ('0571','杭州')")
        Dim file = Path.Combine(TestServers.SqlDataDir, name & ".bak")
        s.ExecuteSQL("backup   database   " & name & "   to   disk='" & file & "' ")
        Assert.True(IO.File.Exists(file))

        Dim copy = TestServers.NewDatabaseName("res")
        s.ExecuteSQL("restore database " & copy & " from disk='" & file & "'")
        Dim ds = Connect(copy).GetDataSet("select City from CNCITY where NumberId='0571'", "c")
        Assert.Equal("杭州", CStr(ds.Tables(0).Rows(0)("City")))
    End Sub
End Class
