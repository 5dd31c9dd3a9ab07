' Makes sure a fixed set of tables exists in whichever database this instance is set to use. Each
' method reads dtMe to choose the Access store (DataLocalMdb), the local SQL Server (DataLocalSql)
' or the remote SQL Server (DataRemoteSql). It checks whether the table is already there and runs
' a CREATE TABLE statement only when it is not. The result is an integer. It is 1 when the table
' already existed or is found after creation, and -1 when a SQL Server create throws. It is 0 when
' dtMe matches none of the three values. Otherwise it is whatever ExecuteSQL returned. The
' per-table methods hold their column lists inline, while CreateTable takes the table name and
' statement text from its caller.
Imports PCLASS_B001.pub
Imports System.Data.Odbc
Imports System.Data.OleDb.OleDbCommand
Imports libUser.clsTSp
Partial Public Class clsTSpxx

    ''' <summary>
    ''' Creates DBSQL when it is missing; an existing table is left unchanged and reported as 1.
    ''' This method has no outer Try, so an exception from the Access branch or from any
    ''' IsExistTable call reaches the caller.
    ''' </summary>
    Public Function CreateOrAlterTableDbSql() As Integer
        ' strB is a String but is only ever given integers, so VB converts them implicitly. For
        ' example, 0 is stored as "0", and CInt turns it back into 0 at the return.
        Dim strB As String
        Dim arrSql(5) As String
        strB = 0
        ' dtMe selects the backend by DbType value: Byte means the Access store, Binary the local
        ' SQL Server and AnsiString the remote SQL Server. A value outside these three skips every
        ' branch and returns the initial 0.
        If dtMe = DbType.Byte Then '定义的本地数据库是ACCESS数据库
            Dim blnExist As Boolean
            blnExist = False
            ' The Access check uses IsExistMdbTable, while both SQL Server branches use
            ' IsExistTable on their own connection object.
            blnExist = DataLocalMdb.IsExistMdbTable("DBSQL")
            If blnExist = False Then
                ' The Access form declares CRDATE as datetime, whereas the SQL Server forms use
                ' smalldatetime. CZ_ID is the only NOT NULL column, and no key is declared.
                arrSql(1) = "CREATE TABLE DBSQL ( " & vbCrLf
                arrSql(1) += "CZ_ID   	varchar(24) NOT NULL," & vbCrLf
                arrSql(1) += "STRSQL  	varchar(255) NULL, " & vbCrLf
                arrSql(1) += "EX_MDB  	smallint NULL, " & vbCrLf
                arrSql(1) += "EX_LOCSQL  	smallint NULL, " & vbCrLf
                arrSql(1) += "EX_NETSQL  	smallint NULL, " & vbCrLf
                arrSql(1) += "CRDATE datetime NULL " & vbCrLf
                arrSql(1) += ")" & vbCrLf
                ' On Access the ExecuteSQL return value becomes the result directly, with no Try
                ' and no second existence check.
                strB = DataLocalMdb.ExecuteSQL(arrSql(1))
            Else
                strB = 1
            End If
            ' Only arrSql(1) ever holds a statement; every slot is reset to an empty string once
            ' the branch is done.
            arrSql(1) = ""
            arrSql(2) = ""
            arrSql(3) = ""
            arrSql(4) = ""
            arrSql(5) = ""
        ElseIf dtMe = DbType.Binary Then 'SQLSERVER数据库
            Dim blnExist As Boolean
            ' Same pattern as the Access branch, but here the create is wrapped in Try and its
            ' success is confirmed afterwards.
            blnExist = DataLocalSql.IsExistTable("DBSQL")
            If blnExist = False Then
                arrSql(1) = "CREATE TABLE [dbo].[DBSQL] ( " & vbCrLf
                arrSql(1) += "CZ_ID   	varchar(24) NOT NULL," & vbCrLf
                arrSql(1) += "STRSQL  	varchar(255) NULL, " & vbCrLf
                arrSql(1) += "EX_MDB  	smallint NULL, " & vbCrLf
                arrSql(1) += "EX_LOCSQL  	smallint NULL, " & vbCrLf
                arrSql(1) += "EX_NETSQL  	smallint NULL, " & vbCrLf
                arrSql(1) += "[CRDATE] [smalldatetime] NULL " & vbCrLf
                arrSql(1) += ") " & vbCrLf
                Try
                    strB = DataLocalSql.ExecuteSQL(arrSql(1))
                    ' Success is judged by whether the table now exists, not by ExecuteSQL's
                    ' value. If the table is still missing, ExecuteSQL's return is kept as the
                    ' result.
                    blnExist = DataLocalSql.IsExistTable("DBSQL")
                    If blnExist = True Then
                        strB = 1
                    End If
                Catch ex As Exception
                    ' A thrown error is logged and mapped to -1, which callers can tell apart from
                    ' 0 (no backend matched) and 1 (table present).
                    clsTTrace.TraceError(ex)
                    strB = -1
                End Try
                arrSql(1) = ""
                arrSql(2) = ""
                arrSql(3) = ""
                arrSql(4) = ""
                arrSql(5) = ""
            Else
                strB = 1
            End If
        ElseIf dtMe = DbType.AnsiString Then
            Dim blnExist As Boolean
            ' Identical to the local SQL Server branch except that every call goes to
            ' DataRemoteSql.
            blnExist = DataRemoteSql.IsExistTable("DBSQL")
            If blnExist = False Then
                arrSql(1) = "CREATE TABLE [dbo].[DBSQL] ( " & vbCrLf
                arrSql(1) += "CZ_ID   	varchar(24) NOT NULL," & vbCrLf
                arrSql(1) += "STRSQL  	varchar(255) NULL, " & vbCrLf
                arrSql(1) += "EX_MDB  	smallint NULL, " & vbCrLf
                arrSql(1) += "EX_LOCSQL  	smallint NULL, " & vbCrLf
                arrSql(1) += "EX_NETSQL  	smallint NULL, " & vbCrLf
                arrSql(1) += "[CRDATE] [smalldatetime] NULL " & vbCrLf
                arrSql(1) += ") " & vbCrLf
                Try
                    strB = DataRemoteSql.ExecuteSQL(arrSql(1))
                    blnExist = DataRemoteSql.IsExistTable("DBSQL")
                    If blnExist = True Then
                        strB = 1
                    End If
                Catch ex As Exception
                    clsTTrace.TraceError(ex)
                    strB = -1
                End Try
                arrSql(1) = ""
                arrSql(2) = ""
                arrSql(3) = ""
                arrSql(4) = ""
                arrSql(5) = ""
            Else
                strB = 1
            End If
        End If
        ' CInt converts the numeric text back to Integer. strB only ever receives 0, 1, -1 or the
        ' ExecuteSQL result.
        Return CInt(strB)
    End Function
    ''' <summary>
    ''' Creates SPTM_TMP when it is missing, following the same three-backend pattern and return
    ''' codes as the DBSQL method, and likewise without an outer Try.
    ''' </summary>
    Public Function CreateOrAlterTableSPTM_TMP() As Integer
        Dim strB As String
        Dim arrSql(5) As String
        strB = 0
        If dtMe = DbType.Byte Then '定义的本地数据库是ACCESS数据库
            Dim blnExist As Boolean
            blnExist = False
            blnExist = DataLocalMdb.IsExistMdbTable("SPTM_TMP")
            If blnExist = False Then
                ' There are four columns, and SPTM is limited to 13 characters. In the Access form
                ' CZY is a plain varchar(20).
                arrSql(1) = "CREATE TABLE SPTM_TMP ( " & vbCrLf
                arrSql(1) += "SPTM   	varchar(13) NOT NULL," & vbCrLf
                arrSql(1) += "STATE   	smallint NULL," & vbCrLf
                arrSql(1) += "CZY varchar (20)   NULL ," & vbCrLf
                arrSql(1) += "CRDATE datetime NULL " & vbCrLf
                arrSql(1) += ")" & vbCrLf
                ' Any exception from this Access call propagates, since nothing in this method
                ' catches it.
                strB = DataLocalMdb.ExecuteSQL(arrSql(1))
            Else
                strB = 1
            End If
            arrSql(1) = ""
            arrSql(2) = ""
            arrSql(3) = ""
            arrSql(4) = ""
            arrSql(5) = ""
        ElseIf dtMe = DbType.Binary Then 'SQLSERVER数据库
            Dim blnExist As Boolean
            blnExist = DataLocalSql.IsExistTable("SPTM_TMP")
            If blnExist = False Then
                ' The SQL Server form makes CZY nvarchar(20) with the Chinese_PRC_CI_AS collation,
                ' so its type differs from the Access version of the same column.
                arrSql(1) = "CREATE TABLE [dbo].[SPTM_TMP] ( " & vbCrLf
                arrSql(1) += "SPTM   	varchar(13) NOT NULL," & vbCrLf
                arrSql(1) += "STATE   	smallint NULL," & vbCrLf
                arrSql(1) += "[CZY] [nvarchar] (20) COLLATE Chinese_PRC_CI_AS NULL ," & vbCrLf
                arrSql(1) += "[CRDATE] [smalldatetime] NULL " & vbCrLf
                arrSql(1) += ") " & vbCrLf
                Try
                    strB = DataLocalSql.ExecuteSQL(arrSql(1))
                    ' The table's presence after the create decides the result of 1.
                    blnExist = DataLocalSql.IsExistTable("SPTM_TMP")
                    If blnExist = True Then
                        strB = 1
                    End If
                Catch ex As Exception
                    clsTTrace.TraceError(ex)
                    strB = -1
                End Try
                arrSql(1) = ""
                arrSql(2) = ""
                arrSql(3) = ""
                arrSql(4) = ""
                arrSql(5) = ""
            Else
                strB = 1
            End If
        ElseIf dtMe = DbType.AnsiString Then
            Dim blnExist As Boolean
            ' The remote branch repeats the local SQL Server statement and checks, using
            ' DataRemoteSql.
            blnExist = DataRemoteSql.IsExistTable("SPTM_TMP")
            If blnExist = False Then
                arrSql(1) = "CREATE TABLE [dbo].[SPTM_TMP] ( " & vbCrLf
                arrSql(1) += "SPTM   	varchar(13) NOT NULL," & vbCrLf
                arrSql(1) += "STATE   	smallint NULL," & vbCrLf
                arrSql(1) += "[CZY] [nvarchar] (20) COLLATE Chinese_PRC_CI_AS NULL ," & vbCrLf
                arrSql(1) += "[CRDATE] [smalldatetime] NULL " & vbCrLf
                arrSql(1) += ") " & vbCrLf
                Try
                    strB = DataRemoteSql.ExecuteSQL(arrSql(1))
                    blnExist = DataRemoteSql.IsExistTable("SPTM_TMP")
                    If blnExist = True Then
                        strB = 1
                    End If
                Catch ex As Exception
                    clsTTrace.TraceError(ex)
                    strB = -1
                End Try
                arrSql(1) = ""
                arrSql(2) = ""
                arrSql(3) = ""
                arrSql(4) = ""
                arrSql(5) = ""
            Else
                strB = 1
            End If
        End If
        Return CInt(strB)
    End Function
    ''' <summary>
    ''' Creates 商品采购 (ten columns, two of them money) on the selected backend. Unlike the two
    ''' methods above, an outer Try catches anything the inner blocks do not. In that case the error
    ''' is logged and strB keeps its last value, which is 0 if the failure happened before any
    ''' assignment.
    ''' </summary>
    Public Function CreateOrAlterTableSpcg() As Integer
        Dim strB As String
        Dim arrSql(5) As String
        strB = 0
        Try
            If dtMe = DbType.Byte Then '定义的本地数据库是ACCESS数据库
                Dim blnExist As Boolean
                blnExist = False
                ' The Access statement uses the table and column names unbracketed, while the SQL
                ' Server statements wrap each one in square brackets.
                blnExist = DataLocalMdb.IsExistMdbTable("商品采购")
                If blnExist = False Then
                    arrSql(1) = "CREATE TABLE 商品采购 ( " & vbCrLf
                    ' 操作ID is the only NOT NULL column; the other nine accept NULL.
                    arrSql(1) += "操作ID varchar(48)   NOT NULL ," & vbCrLf
                    arrSql(1) += "门市编号 varchar(48)   NULL ," & vbCrLf
                    arrSql(1) += "商品条码 varchar(48)   NULL ," & vbCrLf
                    arrSql(1) += "参考进价 money NULL ," & vbCrLf
                    arrSql(1) += "数量 int NULL ," & vbCrLf
                    arrSql(1) += "上次进价 money NULL ," & vbCrLf
                    arrSql(1) += "操作时间 datetime NULL ," & vbCrLf
                    arrSql(1) += "操作员 varchar(40)   NULL ," & vbCrLf
                    arrSql(1) += "删除标志 int NULL ," & vbCrLf
                    arrSql(1) += "进货单操作ID varchar(48)   NULL" & vbCrLf
                    arrSql(1) += ")" & vbCrLf
                    ' An exception here is caught by the outer Try, so the method returns 0
                    ' instead of -1.
                    strB = DataLocalMdb.ExecuteSQL(arrSql(1))
                Else
                    strB = 1
                End If
                arrSql(1) = ""
                arrSql(2) = ""
                arrSql(3) = ""
                arrSql(4) = ""
                arrSql(5) = ""
            ElseIf dtMe = DbType.Binary Then 'SQLSERVER数据库
                Dim blnExist As Boolean
                blnExist = DataLocalSql.IsExistTable("商品采购")
                If blnExist = False Then
                    ' On SQL Server the three varchar(48) columns and 操作员 carry the
                    ' Chinese_PRC_CI_AS collation. The Access form has no collation clause.
                    arrSql(1) = "CREATE TABLE [dbo].[商品采购]( " & vbCrLf
                    arrSql(1) += "[操作ID] [varchar](48) COLLATE Chinese_PRC_CI_AS NOT NULL ," & vbCrLf
                    arrSql(1) += "[门市编号] [varchar](48) COLLATE Chinese_PRC_CI_AS NULL ," & vbCrLf
                    arrSql(1) += "[商品条码] [varchar](48) COLLATE Chinese_PRC_CI_AS NULL ," & vbCrLf
                    arrSql(1) += "[参考进价] [money] NULL ," & vbCrLf
                    arrSql(1) += "[数量] [int] NULL ," & vbCrLf
                    arrSql(1) += "[上次进价] [money] NULL ," & vbCrLf
                    arrSql(1) += "[操作时间] [datetime] NULL ," & vbCrLf
                    arrSql(1) += "[操作员] [varchar](40) COLLATE Chinese_PRC_CI_AS NULL ," & vbCrLf
                    arrSql(1) += "[删除标志] [int] NULL ," & vbCrLf
                    arrSql(1) += "[进货单操作ID] [varchar](48) COLLATE Chinese_PRC_CI_AS NULL" & vbCrLf
                    arrSql(1) += ")" & vbCrLf
                    Try
                        strB = DataLocalSql.ExecuteSQL(arrSql(1))
                        ' The post-create existence check on the local SQL Server decides whether
                        ' the result is 1.
                        blnExist = DataLocalSql.IsExistTable("商品采购")
                        If blnExist = True Then
                            strB = 1
                        End If
                    Catch ex As Exception
                        clsTTrace.TraceError(ex)
                        strB = -1
                    End Try
                    arrSql(1) = ""
                    arrSql(2) = ""
                    arrSql(3) = ""
                    arrSql(4) = ""
                    arrSql(5) = ""
                Else
                    strB = 1
                End If
            ElseIf dtMe = DbType.AnsiString Then
                Dim blnExist As Boolean
                ' Same remote SQL Server handling as the other methods, against DataRemoteSql.
                blnExist = DataRemoteSql.IsExistTable("商品采购")
                If blnExist = False Then
                    arrSql(1) = "CREATE TABLE [dbo].[商品采购]( " & vbCrLf
                    arrSql(1) += "[操作ID] [varchar](48) COLLATE Chinese_PRC_CI_AS NOT NULL ," & vbCrLf
                    arrSql(1) += "[门市编号] [varchar](48) COLLATE Chinese_PRC_CI_AS NULL ," & vbCrLf
                    arrSql(1) += "[商品条码] [varchar](48) COLLATE Chinese_PRC_CI_AS NULL ," & vbCrLf
                    arrSql(1) += "[参考进价] [money] NULL ," & vbCrLf
                    arrSql(1) += "[数量] [int] NULL ," & vbCrLf
                    arrSql(1) += "[上次进价] [money] NULL ," & vbCrLf
                    arrSql(1) += "[操作时间] [datetime] NULL ," & vbCrLf
                    arrSql(1) += "[操作员] [varchar](40) COLLATE Chinese_PRC_CI_AS NULL ," & vbCrLf
                    arrSql(1) += "[删除标志] [int] NULL ," & vbCrLf
                    arrSql(1) += "[进货单操作ID] [varchar](48) COLLATE Chinese_PRC_CI_AS NULL" & vbCrLf
                    arrSql(1) += ")" & vbCrLf
                    Try
                        strB = DataRemoteSql.ExecuteSQL(arrSql(1))
                        blnExist = DataRemoteSql.IsExistTable("商品采购")
                        If blnExist = True Then
                            strB = 1
                        End If
                    Catch ex As Exception
                        clsTTrace.TraceError(ex)
                        strB = -1
                    End Try
                    arrSql(1) = ""
                    arrSql(2) = ""
                    arrSql(3) = ""
                    arrSql(4) = ""
                    arrSql(5) = ""
                Else
                    strB = 1
                End If
            End If
        Catch ex As Exception
            clsTTrace.TraceError(ex)
        End Try
        Return CInt(strB)
    End Function
    ''' <summary>
    ''' Creates 库存统计 (five columns) when it is missing, with the same outer Try behaviour as the
    ''' 商品采购 method.
    ''' </summary>
    Public Function CreateOrAlterTableKctj() As Integer
        Dim strB As String
        Dim arrSql(5) As String
        strB = 0
        Try
            If dtMe = DbType.Byte Then '定义的本地数据库是ACCESS数据库
                Dim blnExist As Boolean
                blnExist = False
                blnExist = DataLocalMdb.IsExistMdbTable("库存统计")
                If blnExist = False Then
                    arrSql(1) = "CREATE TABLE 库存统计 ( " & vbCrLf
                    ' 门市编号 is varchar(10) here, narrower than the varchar(48) column of the same
                    ' name in 商品采购. 日期 is stored as eight-character text, not as a date type.
                    arrSql(1) += "门市编号 varchar(10)   NOT NULL ," & vbCrLf
                    arrSql(1) += "日期 varchar(8)   NULL ," & vbCrLf
                    ' 变动原因 is tinyint on Access but int in both SQL Server statements.
                    arrSql(1) += "变动原因 tinyint   NULL ," & vbCrLf
                    arrSql(1) += "数量 int NULL ," & vbCrLf
                    arrSql(1) += "金额 money NULL " & vbCrLf
                    arrSql(1) += ")" & vbCrLf
                    ' The Access result is ExecuteSQL's return, with no re-check.
                    strB = DataLocalMdb.ExecuteSQL(arrSql(1))
                Else
                    strB = 1
                End If
                arrSql(1) = ""
                arrSql(2) = ""
                arrSql(3) = ""
                arrSql(4) = ""
                arrSql(5) = ""
            ElseIf dtMe = DbType.Binary Then 'SQLSERVER数据库
                Dim blnExist As Boolean
                blnExist = DataLocalSql.IsExistTable("库存统计")
                If blnExist = False Then
                    arrSql(1) = "CREATE TABLE [dbo].[库存统计]( " & vbCrLf
                    arrSql(1) += "[门市编号] [varchar](10) COLLATE Chinese_PRC_CI_AS NOT NULL ," & vbCrLf
                    arrSql(1) += "[日期] [varchar](8) COLLATE Chinese_PRC_CI_AS NULL ," & vbCrLf
                    arrSql(1) += "[变动原因] [int] NULL ," & vbCrLf
                    arrSql(1) += "[数量] [int] NULL ," & vbCrLf
                    arrSql(1) += "[金额] [money] NULL " & vbCrLf
                    arrSql(1) += ")" & vbCrLf
                    Try
                        strB = DataLocalSql.ExecuteSQL(arrSql(1))
                        ' The post-create existence check on the local SQL Server decides whether
                        ' the result is 1.
                        blnExist = DataLocalSql.IsExistTable("库存统计")
                        If blnExist = True Then
                            strB = 1
                        End If
                    Catch ex As Exception
                        clsTTrace.TraceError(ex)
                        strB = -1
                    End Try
                    arrSql(1) = ""
                    arrSql(2) = ""
                    arrSql(3) = ""
                    arrSql(4) = ""
                    arrSql(5) = ""
                Else
                    strB = 1
                End If
            ElseIf dtMe = DbType.AnsiString Then
                Dim blnExist As Boolean
                blnExist = DataRemoteSql.IsExistTable("库存统计")
                If blnExist = False Then
                    arrSql(1) = "CREATE TABLE [dbo].[库存统计]( " & vbCrLf
                    arrSql(1) += "[门市编号] [varchar](10) COLLATE Chinese_PRC_CI_AS NOT NULL ," & vbCrLf
                    arrSql(1) += "[日期] [varchar](8) COLLATE Chinese_PRC_CI_AS NULL ," & vbCrLf
                    arrSql(1) += "[变动原因] [int] NULL ," & vbCrLf
                    arrSql(1) += "[数量] [int] NULL ," & vbCrLf
                    arrSql(1) += "[金额] [money] NULL " & vbCrLf
                    arrSql(1) += ")" & vbCrLf
                    Try
                        strB = DataRemoteSql.ExecuteSQL(arrSql(1))
                        ' The remote branch repeats the same post-create check against
                        ' DataRemoteSql.
                        blnExist = DataRemoteSql.IsExistTable("库存统计")
                        If blnExist = True Then
                            strB = 1
                        End If
                    Catch ex As Exception
                        clsTTrace.TraceError(ex)
                        strB = -1
                    End Try
                    arrSql(1) = ""
                    arrSql(2) = ""
                    arrSql(3) = ""
                    arrSql(4) = ""
                    arrSql(5) = ""
                Else
                    strB = 1
                End If
            End If
        Catch ex As Exception
            clsTTrace.TraceError(ex)
        End Try
        Return CInt(strB)
    End Function
    Public Sub DownDictData()

    End Sub
    ''' <summary>
    ''' General form of the methods above. The caller supplies the table name for the existence
    ''' checks and the full CREATE statement as strSqlFile. strTableName must name the table the
    ''' statement creates. Otherwise the SQL Server re-check finds nothing, ExecuteSQL's value is
    ''' returned in place of 1, and on Access the pre-check never sees the table and the statement
    ''' is executed on every call.
    ''' </summary>
    Private Function CreateTable(ByVal strTableName As String, ByVal strSqlFile As String) As Integer
        Dim strB As String
        Dim arrSql(5) As String
        strB = 0
        Try
            If dtMe = DbType.Byte Then '定义的本地数据库是ACCESS数据库
                Dim blnExist As Boolean
                blnExist = False
                blnExist = DataLocalMdb.IsExistMdbTable(strTableName)
                If blnExist = False Then
                    Dim strSqlDest As String
                    ' On Access the statement is not executed as given. The text returned by
                    ' GetSqlBySql2Access for strSqlFile is executed instead.
                    strSqlDest = DataLocalMdb.GetSqlBySql2Access(strSqlFile)
                    arrSql(1) = strSqlDest
                    strB = DataLocalMdb.ExecuteSQL(arrSql(1))
                Else
                    strB = 1
                End If
            ElseIf dtMe = DbType.Binary Then 'SQLSERVER数据库
                Dim blnExist As Boolean
                blnExist = DataLocalSql.IsExistTable(strTableName)
                If blnExist = False Then
                    ' Both SQL Server branches execute strSqlFile unchanged.
                    arrSql(1) = strSqlFile
                    Try
                        strB = DataLocalSql.ExecuteSQL(arrSql(1))
                        ' The result becomes 1 only when the named table is found after execution.
                        blnExist = DataLocalSql.IsExistTable(strTableName)
                        If blnExist = True Then
                            strB = 1
                        End If
                    Catch ex As Exception
                        clsTTrace.TraceError(ex)
                        strB = -1
                    End Try
                Else
                    strB = 1
                End If
            ElseIf dtMe = DbType.AnsiString Then
                Dim blnExist As Boolean
                blnExist = DataRemoteSql.IsExistTable(strTableName)
                If blnExist = False Then
                    arrSql(1) = strSqlFile
                    Try
                        strB = DataRemoteSql.ExecuteSQL(arrSql(1))
                        ' The remote branch uses the same confirmation against DataRemoteSql.
                        blnExist = DataRemoteSql.IsExistTable(strTableName)
                        If blnExist = True Then
                            strB = 1
                        End If
                    Catch ex As Exception
                        clsTTrace.TraceError(ex)
                        strB = -1
                    End Try
                Else
                    strB = 1
                End If
            End If
        Catch ex As Exception
            ' The outer catch logs errors not already handled in the inner blocks, such as an
            ' Access or existence-check failure, and the method then returns strB's current value.
            clsTTrace.TraceError(ex)
        End Try
        Return CInt(strB)
    End Function
End Class
