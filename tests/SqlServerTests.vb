Imports PCLASS_B001.pub
Imports Xunit

''' <summary>clsTSql, the project's SQL Server access, over the SQL Server stand-in (stubs/SqlServer).</summary>
Public Class SqlServerTests

    <Fact>
    Public Sub ClsTSql_FindsTablesAndColumns_InsertDataLeavesNullColumnsToTheirDefaults()
        Dim s As New clsTSql()
        ' A new database name per run, so the table below does not exist yet.
        s.ConnToSQLServer(TestServers.SqlServer, TestServers.NewDatabaseName("ddl"), "sa", "stub")
        Assert.False(s.IsExistTable("商品采购"))
        s.ExecuteSQL("CREATE TABLE [dbo].[商品采购]([操作ID] [varchar](48) NOT NULL, [商品名称] [varchar](100) NULL, [参考进价] [money] NULL, [删除标志] [int] NULL DEFAULT 0)")
        s.ExecuteSQL("alter table 商品采购 add 进货单操作ID varchar(24) null")
        Assert.True(s.IsExistTable("商品采购"))
        Assert.True(s.IsExistTableColumn("商品采购", "进货单操作ID"))
        Assert.False(s.IsExistTableColumn("商品采购", "数量"))

        ' where 1=0 returns no rows but the table's columns, which gives a row of the right shape
        ' to fill.
        Dim tbl = s.GetDataSet("select * from 商品采购 where 1=0", "商品采购").Tables(0)
        Dim row = tbl.NewRow()
        row("操作ID") = s.GetCZID("312") : row("商品名称") = "雪碧" : row("参考进价") = 1.5D
        tbl.Rows.Add(row)
        ' Only the set columns may be inserted: 删除标志 must then take its DEFAULT 0 and the added
        ' column stays NULL, as checked below.
        Assert.Equal(1, s.InsertData(row))
        Dim r = s.GetDataSet("select 商品名称,参考进价,删除标志,进货单操作ID from 商品采购", "r").Tables(0).Rows(0)
        Assert.Equal("雪碧", CStr(r("商品名称")))
        Assert.Equal(1.5D, CDec(r("参考进价")))
        Assert.Equal(0, CInt(r("删除标志")))
        Assert.True(IsDBNull(r("进货单操作ID")))
    End Sub
End Class
