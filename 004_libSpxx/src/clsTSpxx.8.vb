Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Data.SqlClient
Imports System.Collections
Imports VB = Microsoft.VisualBasic
Imports PCLASS_B001.pub
Imports PCLASS_C001.pub
Imports libUser.clsTUserCenter
Imports libUser
Partial Public Class clsTSpxx

#Region "数据库升级"

    ''' <summary>
    ''' Runs an upgrade script against the database that dtMe selects. DbType.Byte sends it to
    ''' DataLocalMdb after GetSqlBySql2Access rewrites it, while DbType.Binary and DbType.AnsiString
    ''' send it unchanged to DataLocalSql and DataRemoteSql. The script is split on line breaks, so
    ''' each line is one statement for ExecuteSQLs. Returns that call's result, or -1 when it throws
    ''' or dtMe is any other value.
    ''' </summary>
    Private Function AlterTable(ByVal strSqlFile As String) As Integer
        Dim strRlt As String
        Dim strSQL(5) As String
        Dim arySQL As ArrayList
        ' strRlt is a String that holds numbers; with Option Strict Off it is converted back to
        ' Integer on return.
        strRlt = 0
        arySQL = New ArrayList

        Try
            If dtMe = DbType.Byte Then '修改sqlA的sql语句+修改sqlb的sql语句
                strSQL(1) = DataLocalMdb.GetSqlBySql2Access(strSqlFile)
                arySQL.AddRange(strSQL(1).Split(ControlChars.CrLf))
                Try
                    strRlt = DataLocalMdb.ExecuteSQLs(arySQL)
                Catch ex As Exception
                    PCLASS_B001.pub.clsTTrace.TraceError(ex)
                    strRlt = -1
                End Try
            ElseIf dtMe = DbType.Binary Then '修改sqlb的sql语句，修改sqlc的sql语句
                strSQL(1) = strSqlFile
                arySQL.AddRange(strSQL(1).Split(ControlChars.CrLf))
                Try
                    strRlt = DataLocalSql.ExecuteSQLs(arySQL)
                Catch ex As Exception
                    PCLASS_B001.pub.clsTTrace.TraceError(ex)
                    strRlt = -1
                End Try
            ElseIf dtMe = DbType.AnsiString Then
                strSQL(1) = strSqlFile
                arySQL.AddRange(strSQL(1).Split(ControlChars.CrLf))
                Try
                    strRlt = DataRemoteSql.ExecuteSQLs(arySQL)
                Catch ex As Exception
                    PCLASS_B001.pub.clsTTrace.TraceError(ex)
                    strRlt = -1
                End Try
            Else
                strRlt = -1
            End If
        Catch ex As Exception
            ' The outer catch only traces, so strRlt keeps whatever value it had, 0 if the failure
            ' came before any branch set it.
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
        Return strRlt
    End Function

#End Region

#Region "数据处理"

    ''' <summary>
    ''' Adds comma-separated text lines to the first table of dsIn and returns dsIn itself, or
    ''' Nothing if any line fails. Spaces are removed everywhere in a line, so values cannot hold
    ''' spaces. Each line's fields fill the table's columns in order. LoadDataRow with True updates
    ''' a row whose primary key matches, otherwise adds one, and accepts the change either way.
    ''' </summary>
    Private Function LoadDataToDataSet(ByVal dsIn As DataSet, ByVal strDataFile As String) As DataSet
        Dim strRlt As String = 0
        Dim d() As String
        Dim s As String
        Dim dt As DataTable
        dt = dsIn.Tables(0)
        ' Splitting on the CRLF string gives one entry per line; the empty entry after a trailing
        ' CRLF is skipped below.
        Dim lines() As String = strDataFile.Split(New String() {ControlChars.CrLf}, StringSplitOptions.None)
        Try
            ' BeginLoadData pauses constraint checks and index upkeep until EndLoadData, where
            ' they are applied again.
            dt.BeginLoadData()
            For Each strLine As String In lines
                If Not String.IsNullOrEmpty(strLine) Then
                    s = strLine.Replace(" ", "")
                    d = s.Split(",")
                    dt.LoadDataRow(d, True)
                End If
            Next
            dt.EndLoadData()
            Return dsIn
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Seeds strTableName from a text block in which each nonblank line is a comma-separated VALUES
    ''' list for strColumns, e.g. 1,"A" becomes insert into T(ID,NAME) values (1,'A'). Seeding
    ''' happens only while the table has fewer than 10 rows, so a rerun on a filled table inserts
    ''' nothing and returns 0. -1 means the check or the batch threw.
    ''' </summary>
    Private Function LoadDataToDataTable(ByVal strTableName As String, ByVal strColumns As String, ByVal strDataFile As String) As Integer
        Dim strRlt As String = 0
        Dim strOneLine As String
        Dim arySQL As New ArrayList
        Dim strSQL As String
        ' Double quotes become single quotes so the data file's string values read as SQL
        ' literals.
        strDataFile = strDataFile.Replace("""", "'")
        Dim row() As String = strDataFile.Split(ControlChars.CrLf)
        Try
            ' Only the row count is used, so selecting a constant is enough.
            Dim ds As DataSet = GetDataSet("select 1 from " & strTableName, strTableName)
            If ds.Tables(0).Rows.Count < 10 Then
                For Each strLine As String In row
                    If (strLine.Trim.Length > 0) Then
                        strOneLine = strLine
                        strSQL = "insert into " & strTableName & "(" & strColumns & ") values (" & strOneLine & ")"
                        arySQL.Add(strSQL)
                    End If
                Next
                strRlt = ExecuteSqls(arySQL)
            End If
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            Return -1
        End Try
        Return strRlt
    End Function

    ''' <summary>
    ''' Parses one tab-separated definition line: table, column, SQL Server type name (mapped to an
    ''' ADO name by GetDataTypeMsSql2Ado), length, precision, scale. When the type maps to
    ''' adnumeric, the length is taken from the precision field, e.g. fields 9, 18, 2 give length
    ''' 18, precision 18, scale 2. A line with too few fields throws inside the Try and is
    ''' swallowed, so the caller gets only the fields set before the failure.
    ''' </summary>
    Private Function GetTableColumnFromStringLine(ByVal strLine As String) As PCLASS_B001.pub.clsTData.stTableDefine
        Dim stRlt As New PCLASS_B001.pub.clsTData.stTableDefine
        Dim arySave As New System.Collections.ArrayList
        Try
            arySave.AddRange(strLine.Split(ControlChars.Tab))
            stRlt.strTableName = CStr(arySave(0)).Trim
            stRlt.strFieldName = CStr(arySave(1)).Trim
            stRlt.strTypeName = GetDataTypeMsSql2Ado(CStr(arySave(2)).Trim)
            If stRlt.strTypeName = "adnumeric" Then
                stRlt.strTypeLen = CStr(arySave(4)).Trim
            Else
                stRlt.strTypeLen = CStr(arySave(3)).Trim
            End If
            stRlt.strTypePrec = CStr(arySave(4)).Trim
            stRlt.strTypeScale = CStr(arySave(5)).Trim
        Catch ex As Exception

        Finally
            arySave = Nothing
        End Try
        Return stRlt
    End Function

    ''' <summary>
    ''' Reads an actual column definition from a six-column row laid out like a definition line. SQL
    ''' Server sources (DbType.Binary or AnsiString) have their type name mapped to the ADO name,
    ''' while the Access source (DbType.Byte) already holds it. A null precision or scale becomes
    ''' "0". Any other dtMe, or an exception, returns the struct with only what was set.
    ''' </summary>
    Private Function GetTableColumnFromDatarow(ByVal row As DataRow) As PCLASS_B001.pub.clsTData.stTableDefine
        Dim stRlt As New PCLASS_B001.pub.clsTData.stTableDefine
        Try
            If dtMe = DbType.Binary Or dtMe = DbType.AnsiString Then
                stRlt.strTableName = row(0)
                stRlt.strFieldName = row(1)
                stRlt.strTypeName = GetDataTypeMsSql2Ado(row(2))
                stRlt.strTypeLen = row(3)
                If Not (IsDBNull(row(4))) Then
                    stRlt.strTypePrec = row(4)
                Else
                    stRlt.strTypePrec = "0"
                End If
                If Not (IsDBNull(row(5))) Then
                    stRlt.strTypeScale = row(5)
                Else
                    stRlt.strTypeScale = "0"
                End If
            ElseIf dtMe = DbType.Byte Then
                stRlt.strTableName = row(0)
                stRlt.strFieldName = row(1)
                stRlt.strTypeName = row(2)
                stRlt.strTypeLen = row(3)
                If Not (IsDBNull(row(4))) Then
                    stRlt.strTypePrec = row(4)
                Else
                    stRlt.strTypePrec = "0"
                End If
                If Not (IsDBNull(row(5))) Then
                    stRlt.strTypeScale = row(5)
                Else
                    stRlt.strTypeScale = "0"
                End If
            End If
        Catch ex As Exception
        Finally
        End Try
        Return stRlt
    End Function

    ''' <summary>
    ''' Decides whether an expected column (rlt1) is met by an actual one (rlt2). Table and column
    ''' names must be equal strings. Equal type names then match with no length check. advarchar,
    ''' adwchar and advarwchar match each other only when lengths are equal; addate matches
    ''' addbtimestamp and adinteger matches adsmallint. E.g. advarchar 50 against advarwchar 50 is
    ''' True, against adwchar 20 False.
    ''' </summary>
    Private Function GetDataTypeIsSame(ByVal rlt1 As PCLASS_B001.pub.clsTData.stTableDefine, ByVal rlt2 As PCLASS_B001.pub.clsTData.stTableDefine) As Boolean
        Dim blnRlt As Boolean = False
        If rlt1.strTableName <> rlt2.strTableName Then Return False
        If rlt1.strFieldName <> rlt2.strFieldName Then Return False
        If rlt1.strTypeName = rlt2.strTypeName Then
            Return True
        ElseIf (rlt1.strTypeName = "advarchar" Or rlt1.strTypeName = "adwchar" Or rlt1.strTypeName = "advarwchar") And _
        (rlt2.strTypeName = "advarchar" Or rlt2.strTypeName = "adwchar" Or rlt2.strTypeName = "advarwchar") Then
            If rlt1.strTypeLen = rlt2.strTypeLen Then Return True Else Return False
        ElseIf (rlt1.strTypeName = "addate" Or rlt1.strTypeName = "addbtimestamp") And _
        (rlt2.strTypeName = "addate" Or rlt2.strTypeName = "addbtimestamp") Then
            Return True
        ElseIf (rlt1.strTypeName = "adinteger" Or rlt1.strTypeName = "adsmallint") And _
        (rlt2.strTypeName = "adinteger" Or rlt2.strTypeName = "adsmallint") Then
            Return True
        Else
            Return False
        End If
    End Function

    'oracle中char和varchar等于varchar2
    'mdb中只有varchar或memo，其对应的varchar2或clob, char可以对应varchar
    'adomd中可以认为只有text 
    Public Function GetLocalMyColumnsNotCreate() As ArrayList
        ' Returns the lines of the datColumns resource for which no actual column matches by
        ' GetDataTypeIsSame. Actual columns come from the mycolumns table for SQL Server sources,
        ' or from DataLocalMdb.GetTableColumnAdoDefine for Access. If none can be read, every
        ' nonblank line is returned as missing; the lines come back trimmed.
        Dim item As DataRow
        Dim isExit As Boolean
        Dim ds1 As New DataSet
        Dim rlt1, rlt2 As PCLASS_B001.pub.clsTData.stTableDefine
        Try
            If dtMe = DbType.Binary Or dtMe = DbType.AnsiString Then
                Dim strSql As String = "select tblname,colname,typename,typelen,typeprec,typescale from mycolumns"
                Dim dsTmp As New DataSet
                dsTmp = GetDataSet(strSql, "mycolumns")
                If IsNotRowNull(dsTmp) Then
                    ' The merge happens only when the probe query returned rows; otherwise ds1 has
                    ' no tables and the IsNotRowNull check below skips the scan.
                    ds1.Merge(GetDataSet(strSql, "mycolumns"))
                End If
            ElseIf dtMe = DbType.Byte Then
                ds1 = DataLocalMdb.GetTableColumnAdoDefine
            End If
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
        Dim list As New ArrayList
        Dim listnoexit As New ArrayList
        Dim listtmp As New ArrayList
        rlt1 = New PCLASS_B001.pub.clsTData.stTableDefine
        rlt2 = New PCLASS_B001.pub.clsTData.stTableDefine
        Try
            list.AddRange(My.Resources.datColumns.Split(ControlChars.CrLf))
            For i As Integer = 0 To list.Count - 1
                Dim strTmp As String = list(i)
                strTmp = strTmp.Trim
                isExit = False
                If strTmp.Length > 0 Then
                    rlt1 = GetTableColumnFromStringLine(strTmp)
                    If IsNotRowNull(ds1) Then
                        ' Each expected line scans all actual columns in turn and stops at the
                        ' first match.
                        For Each item In ds1.Tables(0).Rows
                            rlt2 = GetTableColumnFromDatarow(item)
                            isExit = GetDataTypeIsSame(rlt1, rlt2)
                            If isExit = True Then Exit For
                        Next
                    End If
                    If Not isExit Then
                        ' Debug.WriteLine prints only in debug builds; the unmatched line itself
                        ' is what gets returned.
                        Debug.WriteLine("NOFIND:" & rlt1.strTableName & "," & rlt1.strFieldName & "," & rlt1.strTypeName & "," & rlt1.strTypeLen)
                        listnoexit.Add(strTmp)
                    End If
                End If
            Next
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
        Return listnoexit
    End Function

    ''' <summary>
    ''' Returns 1 when the view VW_SPXX_SPCG lacks the 商品操作ID column, else 0, so the result counts
    ''' missing view definitions.
    ''' </summary>
    Public Function CheckViewMissingByDefine() As Integer
        Dim iRlt As Integer = 0
        Dim isExit As Boolean = IsExistTableColumn("VW_SPXX_SPCG", "商品操作ID")
        If Not isExit Then iRlt = iRlt + 1
        Return iRlt
    End Function

    ''' <summary>
    ''' Returns the number of definition lines with no matching actual column; 0 means every defined
    ''' column was found.
    ''' </summary>
    Public Function CheckTableMissingByDefine() As Integer
        Dim iRlt As Integer = 0
        Dim arySQL As New ArrayList
        Try
            arySQL = GetLocalMyColumnsNotCreate()
            Return arySQL.Count
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Function

    ''' <summary>
    ''' For each unmatched definition line, passes its table to CreateTableByDefine and then the
    ''' parsed line to CreateTableColumnsByDefine. A table with several missing columns is passed to
    ''' CreateTableByDefine once per column. Returns 0 whatever those calls do.
    ''' </summary>
    Public Function CheckTableAndColumnsByDefine() As Integer
        Dim arySQL As New ArrayList
        arySQL = GetLocalMyColumnsNotCreate()
        Dim rlt1 As PCLASS_B001.pub.clsTData.stTableDefine = New PCLASS_B001.pub.clsTData.stTableDefine
        For Each str As String In arySQL
            rlt1 = GetTableColumnFromStringLine(str)
            '再判断表是否存在，从定义文件mydatadef
            CreateTableByDefine(rlt1.strTableName)
            '再判断列是否存在，从定义文件mydatacolumns
            CreateTableColumnsByDefine(rlt1)
        Next
        Return 0
    End Function

#End Region

#Region "数据库初始化"
    ''' <summary>
    ''' Builds a reset batch from resource scripts split on ";". Grade 0 takes sqlTrunDbBusi, 1 adds
    ''' sqlTrunDbBase, 2 adds sqlTrunDbPara, and a negative grade takes none. Every statement then
    ''' gets " where CO_ID=" plus gVvCoId appended, so each script statement must have no WHERE
    ''' clause of its own. Returns ExecuteSqls' result or -1.
    ''' </summary>
    Public Function InitDatabase(ByVal iGrade As Integer) As Integer 'iGrade 0基础构架 1基础资料 2初始化参数
        Dim strRlt As String
        Dim arySQL As New ArrayList
        strRlt = 0
        If iGrade >= 0 Then
            arySQL.AddRange(My.Resources.sqlTrunDbBusi.Split(";"))
        End If
        If iGrade >= 1 Then
            arySQL.AddRange(My.Resources.sqlTrunDbBase.Split(";"))
        End If
        If iGrade >= 2 Then
            arySQL.AddRange(My.Resources.sqlTrunDbPara.Split(";"))
        End If
        Try
            For i As Integer = 0 To arySQL.Count - 1
                ' Empty fragments, such as the one after a final ";", are left as they are.
                If Not String.IsNullOrEmpty(arySQL(i)) Then
                    arySQL(i) = arySQL(i) & " where CO_ID=" & gVvCoId
                End If
            Next
            strRlt = ExecuteSqls(arySQL)
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            strRlt = -1
        End Try
        Return strRlt
    End Function
#End Region

#Region "数据库更新"

    ''' <summary>
    ''' Queues a statement in DBSQL for later replay. The text is encrypted with sEncry and keyed by
    ''' a new CZ_ID from GetCzID, and its EX_MDB, EX_LOCSQL and EX_NETSQL counters start at 1.
    ''' Returns ExecuteSql's result, or -1 without tracing on error.
    ''' </summary>
    Public Function InsertDbSql(ByVal strSQLIn As String) As Integer
        Dim iRlt As Integer
        Dim strCzid, strSQL As String
        Try
            strSQLIn = sEncry.EncryptString(strSQLIn)
            strCzid = GetCzID("511")
            ' Quotes are doubled after encryption, because the encrypted text is placed inside a
            ' string literal.
            strSQL = "insert into DBSQL (CZ_ID,STRSQL,EX_MDB,EX_LOCSQL,EX_NETSQL,CRDATE,CO_ID,VV_ID) VALUES('" & strCzid & "','" & Replace(strSQLIn, "'", "''") & "',1,1,1,getdate()," & gVvCoId & "," & gVvUserId & ")"
            iRlt = ExecuteSql(strSQL)
        Catch ex As Exception
            iRlt = -1
        End Try
        Return iRlt
    End Function

    ''' <summary>
    ''' Counts down the local replay counter of one queued statement, found by its CZ_ID.
    ''' </summary>
    Private Function UpdateDbSql_ExLocSql(ByVal strCzid As String) As Integer
        Dim strSQL As String
        strSQL = "update DBSQL set EX_LOCSQL=EX_LOCSQL-1" & _
        " where CZ_ID='" & strCzid & "'"
        Return ExecuteSql(strSQL)
    End Function

    ''' <summary>
    ''' Decrements EX_NETSQL in one batch for each CZ_ID in the dataset, typically rows from
    ''' GetDbSQLDs. A row starting at 1 reaches 0 and drops out of the next GetDbSQLDs query. A
    ''' dataset without rows returns 0.
    ''' </summary>
    Public Function UpdateDbSql_ExNetSql(ByVal dsDbsqlIn As DataSet) As Integer
        Dim arySQL As New ArrayList
        Dim iRlt As Integer = 0
        Dim strCzid As String
        Try
            If IsNotRowNull(dsDbsqlIn) Then
                For Each item As DataRow In dsDbsqlIn.Tables(0).Rows
                    strCzid = item("CZ_ID")
                    arySQL.Add("update DBSQL set EX_NETSQL=EX_NETSQL-1" & _
                    " where CZ_ID='" & strCzid & "'")
                Next
                iRlt = ExecuteSqls(arySQL)
            End If
        Catch ex As Exception
            iRlt = -1
        End Try
        Return iRlt
    End Function

    ''' <summary>
    ''' Returns queued statements still pending for the network database (EX_NETSQL above 0), or
    ''' Nothing on error. dsTmp is passed ByVal and replaced, so only the return value carries the
    ''' rows.
    ''' </summary>
    Public Function GetDbSQLDs(ByVal dsTmp As DataSet) As DataSet
        Dim strSQL, strSQL1, strSQL2 As String
        Dim iRlt As Integer
        strSQL1 = "select CZ_ID,STRSQL from DBSQL where EX_NETSQL>0 "
        strSQL2 = ""
        strSQL = ""
        iRlt = 0
        Try
            dsTmp = GetDataSet(strSQL1, "DBSQL")
            Return dsTmp
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Purges the queue of rows created more than a day ago (getdate()-1 subtracts one day) and of
    ''' rows whose EX_NETSQL was counted down below 1.
    ''' </summary>
    Public Function DelDbSqlOldData() As Integer
        Dim iRlt As Integer
        Dim strSQL As String = ""
        Try
            strSQL = "delete from  DBSQL where (CRDATE<getdate()-1) or (EX_NETSQL<1)"
            iRlt = ExecuteSql(strSQL)
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            Return -1
        End Try
        Return iRlt
    End Function

#End Region

#Region "VVINFO数据处理"

    ''' <summary>
    ''' Stamps the row with the current company before InsertData, so a row inserted here carries
    ''' gVvCoId.
    ''' </summary>
    Public Function InsertVVInfoByRow(ByVal rowVVInfoIn As dsVVInfo.VVINFORow) As Integer
        rowVVInfoIn.CO_ID = gVvCoId
        Return InsertData(rowVVInfoIn)
    End Function

    ''' <summary>
    ''' Inserts only the first VVINFO row of the dataset, giving it a new VV_ID from
    ''' GetVVInfoNewVVID when VV_ID is null or empty. Returns 0 when the table is empty and -1 on
    ''' error.
    ''' </summary>
    Public Function InsertVVInfo(ByVal dsVvInfoIn As dsVVInfo) As Integer
        Dim irlt As Integer
        Dim rowVvInfo As dsVVInfo.VVINFORow
        Dim strVvName As String
        Try
            If dsVvInfoIn.VVINFO.Count > 0 Then
                rowVvInfo = dsVvInfoIn.VVINFO(0)
                strVvName = rowVvInfo.CO_NAME
                If rowVvInfo.IsVV_IDNull Then
                    rowVvInfo.VV_ID = GetVVInfoNewVVID()
                Else
                    If String.IsNullOrEmpty(rowVvInfo.VV_ID) Then
                        rowVvInfo.VV_ID = GetVVInfoNewVVID()
                    End If
                End If
                rowVvInfo.CO_ID = gVvCoId
                irlt = InsertData(rowVvInfo)
            Else
                irlt = 0
            End If
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            irlt = -1
        End Try
        Return irlt
    End Function

    ''' <summary>
    ''' Clears dsVVinfoIn and refills it from VVINFO through GetCoDataSet. strWhere may start with
    ''' "and" or not: "IS_SUPPLIER=1" and "and IS_SUPPLIER=1" both give the filter 1=1 and
    ''' IS_SUPPLIER=1. On error the cleared dataset is returned.
    ''' </summary>
    Public Function GetVVInfo(ByVal dsVVinfoIn As dsVVInfo, ByVal strWhere As String) As dsVVInfo
        Dim strSQL As String
        strSQL = "select * from VVINFO where  1=1 "
        If Not String.IsNullOrEmpty(strWhere) Then
            If strWhere.Trim.ToLower.StartsWith("and ") Then
                strSQL = strSQL & strWhere
            Else
                strSQL = strSQL & " and " & strWhere
            End If
        End If
        dsVVinfoIn.Clear()
        Try
            dsVVinfoIn.Merge(GetCoDataSet(strSQL, dsVVinfoIn.Tables(0).TableName))
            Return dsVVinfoIn
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            Return dsVVinfoIn
        End Try
    End Function

    ''' <summary>
    ''' Collects the names of companies flagged as supplier or producer, in query order; returns
    ''' Nothing on error.
    ''' </summary>
    Public Function GetVVCoList() As ArrayList
        Dim aryCoName As New ArrayList
        Try
            Dim ds As New dsVVInfo
            ds = GetVVInfo(ds, "and (IS_SUPPLIER=1 or IS_PRODUCER=1)")
            For Each row As dsVVInfo.VVINFORow In ds.VVINFO.Rows
                aryCoName.Add(row.CO_NAME)
            Next
            ds = Nothing
            Return aryCoName
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' An empty id returns 0 without a query, and a non-numeric id returns -1. The id is written
    ''' unquoted into the SQL, so only numeric text goes through.
    ''' </summary>
    Public Function DelVVInfoByVVId(ByVal strVVId As String) As Integer
        Dim strSQL As String
        Dim irlt As Integer
        If strVVId <> "" Then
            If Not IsNumeric(strVVId) Then Return -1
            strSQL = "delete from  VVINFO where  VV_ID=" & strVVId & " "
        Else
            Return 0
        End If
        Try
            irlt = ExecuteCoSql(strSQL)
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            irlt = -1
        End Try
        Return irlt
    End Function

    ''' <summary>
    ''' An empty name returns 0 without a query. Quotes in the name are doubled for the literal, and
    ''' the result is ExecuteCoSql's count or -1.
    ''' </summary>
    Public Function DelVVInfoByCoName(ByVal strName As String) As Integer
        Dim strSQL As String
        Dim irlt As Integer
        If strName <> "" Then
            strSQL = "delete from  VVINFO where   CO_NAME='" & Replace(strName, "'", "''") & "' "
        Else
            Return 0
        End If
        Try
            irlt = ExecuteCoSql(strSQL)
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            irlt = -1
        End Try
        Return irlt
    End Function


#End Region

#Region "全局函数"

#End Region

End Class
