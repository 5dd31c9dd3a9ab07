Imports System.Windows.Forms
Imports PCLASS_B001
Imports PCLASS_C001

Partial Public Class clsTSpxx


    ''' <summary>
    ''' Selects which of the three connection fields every dispatch method below uses. The methods
    ''' compare it against DbType.Byte (DataLocalMdb), DbType.Binary (DataLocalSql) and
    ''' DbType.AnsiString (DataRemoteSql). Any other value falls through to each method's default
    ''' return.
    ''' </summary>
    Private dtMe As DbType
    ''' <summary>
    ''' Only the field matching the type passed to initSpxx is assigned. The other two stay Nothing,
    ''' so dtMe and the assigned field must agree.
    ''' </summary>
    Private DataLocalMdb As pub.clsTMdb
    Private DataLocalSql As pub.clsTSql
    Private DataRemoteSql As pub.clsTSql

    Private rowSpxx As dsSpxx.商品信息Row '保存用于交互的单行数据

    Private rowKcxx As dsKcxx.库存信息Row

    ''' <summary>
    ''' The same instance encrypts names in DoEncryptLocalSpxxSpmc and decrypts them in
    ''' GetLocalSpxxDecryptSpmc, so stored names round-trip through it.
    ''' </summary>
    Private sEncry As New pub.clsTCryptStr
    Private sChn As pub.clsTChn


    ''' <summary>
    ''' Must be called before any query method. DbTypeIn is stored in dtMe and DataMeIn is assigned
    ''' to the field for that type. DataMeIn must already be the matching connection object, because
    ''' a failed conversion is caught silently and leaves that field unset.
    ''' </summary>
    Public Sub initSpxx(ByVal DbTypeIn As pub.EnumDbType, ByVal DataMeIn As Object)
        Try
            dtMe = DbTypeIn
            If DbTypeIn = pub.EnumDbType.ltMdb Then : DataLocalMdb = DataMeIn
            ElseIf DbTypeIn = pub.EnumDbType.ltSql Then : DataLocalSql = DataMeIn
            ElseIf DbTypeIn = pub.EnumDbType.rtSql Then : DataRemoteSql = DataMeIn
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Incremented by GetDataSet on each call, before the query runs.
    ''' </summary>
    Private iExecCount As Integer = 0

#Region "Properties"

    '层号站号
    Public Property gVvCoId() As String
        Get
            ' Remote SQL places this text unquoted after "CO_ID=" in WHERE and SET clauses, and
            ' GetInsertSqlFromDataRow and InsertLocalSpxxByRow also write it into rows.
            Return newgVvCoId
        End Get
        Set(ByVal Value As String)
            newgVvCoId = Value
        End Set
    End Property
    Private newgVvCoId As String

    '用户编码
    Public Property gVvUserId() As String
        Get
            Return newgVvUserId
        End Get
        Set(ByVal Value As String)
            newgVvUserId = Value
        End Set
    End Property
    Private newgVvUserId As String

#End Region

#Region "Methods"

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Returns the chosen connection's answer for the dataset, or False when dtMe matches none of
    ''' the three types.
    ''' </summary>
    Public Function IsNotNull(ByVal dbIn As Data.DataSet) As Boolean
        If dtMe = DbType.Byte Then : Return DataLocalMdb.IsNotNull(dbIn)
        ElseIf dtMe = DbType.Binary Then : Return DataLocalSql.IsNotNull(dbIn)
        ElseIf dtMe = DbType.AnsiString Then : Return DataRemoteSql.IsNotNull(dbIn)
        Else : Return False
        End If
    End Function

    Public Function IsNotRowNull(ByVal dbIn As Data.DataSet) As Boolean
        If dtMe = DbType.Byte Then : Return DataLocalMdb.IsNotRowNull(dbIn)
        ElseIf dtMe = DbType.Binary Then : Return DataLocalSql.IsNotRowNull(dbIn)
        ElseIf dtMe = DbType.AnsiString Then : Return DataRemoteSql.IsNotRowNull(dbIn)
        Else : Return False
        End If
    End Function

    Public Function ExecuteSql(ByVal strSql As String) As Integer
        ' For Access, the statement is first passed through GetSqlBySql2Access, and the translated
        ' text is what gets executed.
        If dtMe = DbType.Byte Then : strSql = DataLocalMdb.GetSqlBySql2Access(strSql) : Return DataLocalMdb.ExecuteSQL(strSql)
        ElseIf dtMe = DbType.Binary Then : Return DataLocalSql.ExecuteSQL(strSql)
        ElseIf dtMe = DbType.AnsiString Then : Return DataRemoteSql.ExecuteSQL(strSql)
        Else : Return 0
        End If
    End Function

    Private Function ExecuteCoSql(ByVal strSql As String) As Integer
        ' Unlike ExecuteSql, the remote branch appends " and CO_ID=" plus gVvCoId. The caller's
        ' statement must therefore already end in a WHERE condition. For example, "...where
        ' 操作ID='x'" becomes "...where 操作ID='x' and CO_ID=" followed by the id.
        If dtMe = DbType.Byte Then : strSql = DataLocalMdb.GetSqlBySql2Access(strSql) : Return DataLocalMdb.ExecuteSQL(strSql)
        ElseIf dtMe = DbType.Binary Then : Return DataLocalSql.ExecuteSQL(strSql)
        ElseIf dtMe = DbType.AnsiString Then : strSql += " and " & "CO_ID=" + gVvCoId : Return DataRemoteSql.ExecuteSQL(strSql)
        Else : Return 0
        End If
    End Function

    Public Function ExecuteSqls(ByVal strSqls As ArrayList) As Integer
        If dtMe = DbType.Byte Then
            ' Each statement in the list is replaced in place with its Access translation, so the
            ' caller's ArrayList is modified.
            For i As Integer = 0 To strSqls.Count - 1
                strSqls(i) = DataLocalMdb.GetSqlBySql2Access(CStr(strSqls.Item(i)))
            Next
            Return DataLocalMdb.ExecuteSQLs(strSqls)
        ElseIf dtMe = DbType.Binary Then : Return DataLocalSql.ExecuteSQLs(strSqls)
        ElseIf dtMe = DbType.AnsiString Then : Return DataRemoteSql.ExecuteSQLs(strSqls)
        Else : Return 0
        End If
    End Function

    ''' <summary>
    ''' Returns Nothing both for an unknown dtMe and when the connection throws. In the throwing
    ''' case the error is traced first. Callers merge or test the result without a further check.
    ''' </summary>
    Private Function GetDataSet(ByVal strSql As String, ByVal strTableName As String) As Data.DataSet
        Try
            iExecCount = iExecCount + 1
            If dtMe = DbType.Byte Then : Return DataLocalMdb.GetDataSet(strSql, strTableName)
            ElseIf dtMe = DbType.Binary Then : Return DataLocalSql.GetDataSet(strSql, strTableName)
            ElseIf dtMe = DbType.AnsiString Then : Return DataRemoteSql.GetDataSet(strSql, strTableName)
            Else : Return Nothing
            End If
        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
            Return Nothing
        End Try
    End Function

    Private Function GetDataTypeMsSql2Ado(ByVal strFieldType As String) As String
        If dtMe = DbType.Byte Then : Return DataLocalMdb.GetDataTypeMsSql2Ado(strFieldType)
        ElseIf dtMe = DbType.Binary Then : Return DataLocalSql.GetDataTypeMsSql2Ado(strFieldType)
        ElseIf dtMe = DbType.AnsiString Then : Return DataRemoteSql.GetDataTypeMsSql2Ado(strFieldType)
        Else : Return (Nothing)
        End If
    End Function

    Public Function GetCzID(ByVal strType As String) As String
        If dtMe = DbType.Byte Then : Return DataLocalMdb.GetCZID(strType)
        ElseIf dtMe = DbType.Binary Then : Return DataLocalSql.GetCZID(strType)
        ElseIf dtMe = DbType.AnsiString Then : Return DataRemoteSql.GetCZID(strType)
        Else : Return ""
        End If
    End Function

    ''' <summary>
    ''' Returns the connection's insert result, or 0 for an unknown type. InsertLocalSpxxByRow is
    ''' the only caller shown.
    ''' </summary>
    Private Function InsertData(ByVal rowIn As Object) As Integer
        If dtMe = DbType.Byte Then : Return DataLocalMdb.InsertData(rowIn)
        ElseIf dtMe = DbType.Binary Then : Return DataLocalSql.InsertData(rowIn)
        ElseIf dtMe = DbType.AnsiString Then : Return DataRemoteSql.InsertData(rowIn)
        Else : Return 0
        End If
    End Function

    Private Function GetInsertSqlFromDataRow(ByVal rowIn As Object) As String
        If dtMe = DbType.Byte Then : Return DataLocalMdb.GetDataRowToInsertSql(rowIn)
        ElseIf dtMe = DbType.Binary Then : Return DataLocalSql.GetDataRowToInsertSql(rowIn)
        ElseIf dtMe = DbType.AnsiString Then
            ' Only on the remote branch, the row is stamped with the current CO_ID and VV_ID
            ' before the insert SQL is built. The row passed in is modified.
            rowIn.Item("CO_ID") = gVvCoId
            rowIn.Item("VV_ID") = gVvUserId
            Return DataRemoteSql.GetDataRowToInsertSql(rowIn)
        Else : Return ""
        End If
    End Function

    ''' <summary>
    ''' Same routing as GetDataSet, but the remote branch appends the CO_ID condition, so strSql
    ''' must end in a WHERE clause. This method does not count calls or catch errors.
    ''' </summary>
    Private Function GetCoDataSet(ByVal strSql As String, ByVal strTableName As String) As Data.DataSet
        If dtMe = DbType.Byte Then : Return DataLocalMdb.GetDataSet(strSql, strTableName)
        ElseIf dtMe = DbType.Binary Then : Return DataLocalSql.GetDataSet(strSql, strTableName)
        ElseIf dtMe = DbType.AnsiString Then : strSql += " and " & "CO_ID=" + gVvCoId : Return DataRemoteSql.GetDataSet(strSql, strTableName)
        Else : Return Nothing
        End If
    End Function

    Private Function GetKeyValues(ByVal strTableName As String, ByVal strKeyName As String) As Array
        Try
            If dtMe = DbType.Byte Then : Return DataLocalMdb.GetKeyValues(strTableName, strKeyName)
            ElseIf dtMe = DbType.Binary Then : Return DataLocalSql.GetKeyValues(strTableName, strKeyName)
            ElseIf dtMe = DbType.AnsiString Then : Return DataRemoteSql.GetKeyValues(strTableName, strKeyName)
            Else : Return Nothing
            End If
        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Only the Access path changes the text. For the other types, and for an unknown type, the
    ''' input is returned unchanged. If translation throws, the untranslated input is returned.
    ''' </summary>
    Public Function GetSql2AnyDb(ByVal strSql As String) As String
        Try
            If dtMe = DbType.Byte Then : strSql = DataLocalMdb.GetSqlBySql2Access(strSql)
            ElseIf dtMe = DbType.Binary Then : strSql = strSql
            ElseIf dtMe = DbType.AnsiString Then : strSql = strSql
            Else
            End If
        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)

        End Try
        Return strSql
    End Function

    Private Function IsExistTableColumn(ByVal strTable As String, ByVal strColumn As String) As Boolean
        If dtMe = DbType.Byte Then : Return DataLocalMdb.IsExistTableColumn(strTable, strColumn)
        ElseIf dtMe = DbType.Binary Then : Return DataLocalSql.IsExistTableColumn(strTable, strColumn)
        ElseIf dtMe = DbType.AnsiString Then : Return DataRemoteSql.IsExistTableColumn(strTable, strColumn)
        Else : Return False
        End If
    End Function


    ''' <summary>
    ''' iRet is a String holding the connection's result. It is converted to the Integer return
    ''' value, giving 0 for an unknown type and -1 after a traced exception.
    ''' </summary>
    Private Function CreateTableByDefine(ByVal strTable As String) As Integer
        Dim iRet As String
        iRet = 0
        Try
            If dtMe = DbType.Byte Then : iRet = DataLocalMdb.CreateTableByTableName(strTable)
            ElseIf dtMe = DbType.Binary Then : iRet = DataLocalSql.CreateTableByTableName(strTable)
            ElseIf dtMe = DbType.AnsiString Then : iRet = DataRemoteSql.CreateTableByTableName(strTable)
            Else
            End If
        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
            iRet = -1
        End Try
        Return iRet
    End Function

    Private Function CreateTableColumnsByDefine(ByVal rltIn As pub.clsTData.stTableDefine) As Integer
        If dtMe = DbType.Byte Then : Return DataLocalMdb.CreateTableColumnsByDefine(rltIn)
        ElseIf dtMe = DbType.Binary Then : Return DataLocalSql.CreateTableColumnsByDefine(rltIn)
        ElseIf dtMe = DbType.AnsiString Then : Return DataRemoteSql.CreateTableColumnsByDefine(rltIn)
        Else : Return 0
        End If
    End Function

    ''' <summary>
    ''' Builds the insert SQL without executing it. On a remote connection this also writes CO_ID
    ''' and VV_ID into the given row.
    ''' </summary>
    Public Function GetInsertSpxxSql(ByVal rowSpxxIn As dsSpxx.商品信息Row) As String
        Return GetInsertSqlFromDataRow(rowSpxxIn)
    End Function

    Public Function InsertLocalSpxxByRow(ByVal rowSpxxIn As dsSpxx.商品信息Row) As Integer
        Try
            Dim strSpmcString As String
            Dim intRet As Integer
            strSpmcString = rowSpxxIn.商品名称
            ' Quotes and spaces are stripped and the result is cut to 20 characters. For example,
            ' a 25-character name with two spaces becomes 23 characters, then 20.
            strSpmcString = strSpmcString.Replace("'", "").Replace(" ", "")
            If strSpmcString.Length > 20 Then
                strSpmcString = strSpmcString.Remove(20)
            End If
            ' The abbreviation is derived from the cleaned name only when the row has none, so an
            ' existing 商品简码 is kept.
            If rowSpxxIn.Is商品简码Null Then
                rowSpxxIn.商品简码 = pub.clsTChn.GetPyAbbr(strSpmcString)
            End If
            rowSpxxIn.CO_ID = gVvCoId
            rowSpxxIn.VV_ID = gVvUserId
            ' The insert uses the row's 商品名称 as it was passed in. The cleaned text is written back
            ' to the row only after the insert, so it is the caller who sees the cleaned name.
            intRet = InsertData(rowSpxxIn)
            rowSpxxIn.商品名称 = strSpmcString
            Return intRet
        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' The price is formatted with Decimal.ToString and placed unquoted in the statement. The
    ''' operation ID is quoted with single quotes doubled.
    ''' </summary>
    Public Function UpdateSpxxPriceByCzid(ByVal strSpCzid As String, ByVal dSalePrice As Decimal) As Integer
        Dim strSql As String
        strSql = "update 商品信息 set 预设售价=" + dSalePrice.ToString + " where 操作ID='" + Replace(strSpCzid, "'", "''") + "'"
        Return ExecuteCoSql(strSql)
    End Function

    ''' <summary>
    ''' Blanks 所属类别 for any value strictly between '00' and '99' in string comparison, so a value
    ''' such as '05' matches.
    ''' </summary>
    Public Function UpdateSpxxSplbNull() As Integer
        Dim strSql As String
        strSql = "update 商品信息 set 所属类别='' where 所属类别>'00' and 所属类别<'99'"
        Return ExecuteCoSql(strSql)
    End Function
    ''' <summary>
    ''' Assigns the current company and user ids to rows where either one is missing. ExecuteCoSql
    ''' adds the CO_ID condition on a remote connection.
    ''' </summary>
    Public Function UpdateSpxxUserCoIDAndVVId() As Integer
        Dim strSql As String
        strSql = "update 商品信息 set CO_ID=" + gVvCoId + ",VV_ID=" + gVvUserId + _
        "  where (CO_ID is null) or (VV_ID is null)"
        Return ExecuteCoSql(strSql)
    End Function

    ''' <summary>
    ''' Runs six updates in order and sums their affected-row counts. If one update throws, the rest
    ''' are skipped and the sum so far is returned.
    ''' </summary>
    Public Function UpdateSpxxSpCzidLength() As Integer
        Dim iRet As Integer = 0
        Dim strSql As String
        Try
            ' Left-pads short IDs to 18 characters with a prefix of the fixed string. For a
            ' 12-character ID, LEFT takes 18-12=6 characters, and those 6 are prepended. The five
            ' updates that follow apply the same padding to 商品操作ID in related tables.
            strSql = "update 商品信息 set 操作ID=LEFT('31112010100000000', 18 - LEN(操作ID)) + 操作ID where len(操作ID)<18"
            iRet += ExecuteCoSql(strSql)
            strSql = "update POS销售商品 set 商品操作ID=LEFT('31112010100000000', 18 - LEN(商品操作ID)) + 商品操作ID where len(商品操作ID)<18"
            iRet += ExecuteCoSql(strSql)
            strSql = "update 库存信息 set 商品操作ID=LEFT('31112010100000000', 18 - LEN(商品操作ID)) + 商品操作ID where len(商品操作ID)<18"
            iRet += ExecuteCoSql(strSql)
            strSql = "update 商品采购 set 商品操作ID=LEFT('31112010100000000', 18 - LEN(商品操作ID)) + 商品操作ID where len(商品操作ID)<18"
            iRet += ExecuteCoSql(strSql)
            strSql = "update 商品调价 set 商品操作ID=LEFT('31112010100000000', 18 - LEN(商品操作ID)) + 商品操作ID where len(商品操作ID)<18"
            iRet += ExecuteCoSql(strSql)
            strSql = "update 库存盘点 set 商品操作ID=LEFT('31112010100000000', 18 - LEN(商品操作ID)) + 商品操作ID where len(商品操作ID)<18"
            iRet += ExecuteCoSql(strSql)
        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
        End Try
        Return iRet
    End Function

    ''' <summary>
    ''' The ID is quoted with single quotes doubled. On a remote connection the delete is also
    ''' limited to the current CO_ID.
    ''' </summary>
    Public Function DeleteLocalSpxxByCzid(ByVal strCzid As String) As Integer
        Dim strSql As String
        strSql = "delete from 商品信息 where 操作ID=" + "'" + Replace(strCzid, "'", "''") + "'"
        Return ExecuteCoSql(strSql)
    End Function

    ''' <summary>
    ''' Selects names containing characters in the bracketed range and rewrites each one encrypted,
    ''' with its abbreviation recomputed from the plain name. Returns the batch result, 0 when
    ''' nothing matches, or -1 on error.
    ''' </summary>
    Public Function DoEncryptLocalSpxxSpmc() As Integer
        Dim spArr As New ArrayList
        Dim dataDs As New Data.DataSet
        Dim dataRow As Data.DataRow
        Dim strCzid, strSpmc, strSpjm As String
        Dim strErrSql As String = ""
        Try
            ' Access gets a LIKE pattern with a character class, while both SQL Server paths use
            ' PATINDEX with the same class. For an unknown type strErrSql stays empty.
            If dtMe = DbType.Byte Then
                strErrSql = "SELECT 操作ID,商品名称 " & _
                " FROM 商品信息" & _
                " WHERE " & _
                " (商品名称 LIKE '%[吖-咗]%') "
            ElseIf dtMe = DbType.Binary Then
                strErrSql = "select 操作ID,商品名称 from 商品信息" & _
                            " where patindex('%[吖-咗]%',商品名称)> 0 "
            ElseIf dtMe = DbType.AnsiString Then
                strErrSql = "select 操作ID,商品名称 from 商品信息" & _
                            " where patindex('%[吖-咗]%',商品名称)> 0 "
            End If
            dataDs = GetDataSet(strErrSql, "商品信息")
            If IsNotRowNull(dataDs) Then
                For Each dataRow In dataDs.Tables(0).Rows
                    strCzid = dataRow("操作ID")
                    strSpmc = dataRow("商品名称")
                    strSpjm = pub.clsTChn.GetPyAbbr(strSpmc)
                    ' The abbreviation is capped at 20 characters, matching the cap
                    ' InsertLocalSpxxByRow applies to the name.
                    If strSpjm.Length > 20 Then : strSpjm = strSpjm.Substring(0, 20) : End If
                    ' The abbreviation is computed before this line, so it reflects the readable
                    ' name and not the ciphertext.
                    strSpmc = sEncry.EncryptString(strSpmc)
                    spArr.Add("update 商品信息 set 商品名称=" + "'" + strSpmc + "'" + _
                    ", 商品简码='" + strSpjm + "' where 操作ID=" + "'" + strCzid + "'")
                Next
                ' All updates go through one ExecuteSqls call. On Access each statement is
                ' translated first.
                Return ExecuteSqls(spArr)
            Else : Return 0
            End If
        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
            Return -1
        End Try
    End Function

    Public Sub UpdateSpxxDefault()
        Dim spArr As New ArrayList
        Dim strSpmc As String
        strSpmc = My.Resources.updSpxx
        Try
            strSpmc = GetSql2AnyDb(strSpmc)
            ' The resource script is converted for the active database once, then split at line
            ' breaks so each line becomes a separate statement in the batch. The result of the
            ' batch is discarded.
            spArr.AddRange(strSpmc.Split(vbCrLf))
            ExecuteSqls(spArr)
        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces 商品名称 in every row of the first table with its decryption, in place, and returns the
    ''' same dataset. It has no effect when the dataset has no rows.
    ''' </summary>
    Private Function GetLocalSpxxDecryptSpmc(ByVal dsSpxxIn As Data.DataSet) As Data.DataSet
        Dim dataRow As Data.DataRow
        If IsNotRowNull(dsSpxxIn) Then
            For Each dataRow In dsSpxxIn.Tables(0).Rows
                dataRow("商品名称") = sEncry.DecryptString(dataRow("商品名称"))

            Next
        End If
        Return dsSpxxIn
    End Function

    Public Function GetQryLocalSpxxAndKcxx(ByVal dsSpxxIn As Data.DataSet, ByVal strWhere As String) As Data.DataSet
        Dim strSql As String
        ' Returns at most 20 products. Stock is the sum of 变动数量 across matching inventory rows,
        ' and the price is taken with max because 预设售价 is not in the GROUP BY.
        strSql = "select top 20 a.操作ID,a.所属类别,a.商品名称,a.商品条码,max(a.预设售价) as 预设售价,sum(b.变动数量) as 库存量,a.商品简码,a.商品单位,a.规格型号,a.商品颜色 "
        ' The join matches 库存信息.商品条码 against the product's 操作ID. A product with no inventory rows
        ' still appears, with a null stock.
        strSql += " from (商品信息 a LEFT OUTER JOIN 库存信息 b ON a.操作ID = b.商品条码) "

        ' Only a remote connection gets the CO_ID filter. With an empty strWhere, the local
        ' databases run the query with no WHERE clause.
        If strWhere.Length > 0 Then
            If dtMe = DbType.AnsiString Then
                strSql = strSql + " where " + strWhere + " and a.CO_ID=" & gVvCoId
            Else
                strSql = strSql + " where " + strWhere
            End If
        Else
            If dtMe = DbType.AnsiString Then
                strSql = strSql + " where a.CO_ID=" & gVvCoId
            End If
        End If
        ' The GROUP BY comes after the WHERE. Any condition in strWhere must therefore use the
        ' a./b. aliases or unambiguous column names.
        strSql += " group by a.操作ID,a.所属类别,a.商品名称,a.商品条码,a.商品简码,a.商品单位,a.规格型号,a.商品颜色 "
        Try
            ' The query result is merged into the caller's dataset, then decryption runs over
            ' every row of its first table, including rows already present before the merge.
            dsSpxxIn.Merge(GetDataSet(strSql, "商品信息"))
            dsSpxxIn = GetLocalSpxxDecryptSpmc(dsSpxxIn)
            Return dsSpxxIn
        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
            Return dsSpxxIn
        End Try
    End Function


    Public Function GetQryLocalSpxx(ByVal dsSpxxIn As dsSpxx, ByVal strWhere As String) As dsSpxx
        Dim strSql As String
        ' "1=1" lets the optional filter be appended with "and". It also gives GetCoDataSet a
        ' WHERE clause to extend with CO_ID.
        strSql = "select top 500 * from 商品信息 a where 1=1 "
        If strWhere.Length > 0 Then
            strSql = strSql + " and " + strWhere
        End If
        Try
            dsSpxxIn.Merge(GetCoDataSet(strSql, "商品信息"))
            ' Making 操作ID the primary key means later Merge calls into this dataset update
            ' matching rows instead of adding duplicates.
            Dim pk(1) As Data.DataColumn
            pk(0) = dsSpxxIn.Tables("商品信息").Columns("操作ID")
            dsSpxxIn.Tables("商品信息").PrimaryKey = pk
        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
        End Try
        ' Decryption runs even when the query failed, over whatever rows the dataset already held.
        dsSpxxIn = GetLocalSpxxDecryptSpmc(dsSpxxIn)
        Return dsSpxxIn
    End Function

    ''' <summary>
    ''' Builds a new product row from plain strings and inserts it through InsertLocalSpxxByRow.
    ''' That method supplies the abbreviation, CO_ID and VV_ID.
    ''' </summary>
    Public Function InsertLocalSpxxByStr(ByVal strUser As String, ByVal strSpbm As String, ByVal strSpmc As String, ByVal strSpDj As String) As Integer
        Dim dsSpxxIn As New dsSpxx
        Dim rowSpxx As dsSpxx.商品信息Row
        rowSpxx = dsSpxxIn.商品信息.NewRow
        ' A new operation ID is obtained from the active connection with type "311".
        rowSpxx.操作ID = GetCzID("311")
        rowSpxx.商品条码 = strSpbm
        rowSpxx.商品名称 = strSpmc
        rowSpxx.预设售价 = strSpDj
        rowSpxx.操作员 = strUser
        rowSpxx.操作时间 = Now.ToString
        rowSpxx.是否使用 = True
        Return InsertLocalSpxxByRow(rowSpxx)
    End Function

    Public Function GetLocalSpxxByCzid(ByVal dsSpxxIn As dsSpxx, ByVal strCzid As String) As dsSpxx
        Try
            ' Fetches at most one row matching the quoted operation ID and merges it into the
            ' caller's dataset.
            dsSpxxIn.Merge(GetLocalSpxxTopN(dsSpxxIn, "操作ID='" + Replace(strCzid, "'", "''") + "'", 1))
        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
        End Try
        Return dsSpxxIn
    End Function

    Public Function IsExistLocalSpxxFindByCzid(ByVal dsSpxxIn As dsSpxx, ByVal strCzid As String) As Boolean
        Dim strSql As String
        strSql = "select 操作ID from 商品信息 where 操作ID='" + Replace(strCzid, "'", "''") + "'"
        ' The dataset is cleared first so rows from an earlier call cannot make the check return
        ' True.
        dsSpxxIn.Clear()
        Try
            dsSpxxIn.Merge(GetCoDataSet(strSql, "商品信息"))
            If IsNotRowNull(dsSpxxIn) Then : Return True
            Else : Return False
            End If
        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
        End Try
    End Function


    Public Function IsExistLocalSpxxFindByBarcode(ByVal strSptm As String) As Boolean
        Dim strSql As String
        ' Only the presence of a row matters, so the query selects a constant.
        strSql = "select 1 from 商品信息 where 商品条码='" + Replace(strSptm, "'", "''") + "'"
        Try
            If IsNotRowNull(GetCoDataSet(strSql, "商品信息")) Then : Return True
            Else : Return False
            End If
        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
            Return False
        End Try
    End Function

    '连续扫描条码，增加商品，增加到前台，FORM
    ' 无论扫描哪种条码，无论呆在哪个窗口，如果业务员通过扫描条码增加或销售商品，系统都应该首先对每个条码进行3个判断：
    '1.如果是“270xxxx”打头的18位条码，对于1W以下的商品将带上价格信息，通过办法参见正常设置和业务需求。
    '2.商品信息中对应此条码有对应的商品信息，那么增加或销售此商品。
    '3.以上两种条码均查不到商品信息，跳出一个窗体，提示“没有找到此商品”，窗体标题为“{条码}”，窗体中央为“没有找到此商品，是否增加此商品”，
    '窗体内有“是”和“否”分别表示用户动作“增加商品”和“返回”。
    Public Function GetSpxxFindByBarCode(ByVal dsSpxxIn As dsSpxx, ByVal strBarCode As String) As dsSpxx
        ' The dataset is cleared first, so the result holds only matches for this barcode.
        Dim scode As String
        Try
            dsSpxxIn.Clear()
            '如果是“270xxxx”打头的18位条码，对于1W以下的商品将带上价格信息，
            If strBarCode.StartsWith("270") Then
                ' For codes starting with "270", the first 7 characters are the stored barcode,
                ' and any remaining digits are a price in hundredths. For example, "2701234"
                ' followed by "00150" looks up "2701234" and sets the price to 0.01*150 = 1.50.
                scode = strBarCode.Substring(0, 7)
                dsSpxxIn.Merge(GetLocalSpxxTopN(dsSpxxIn, "商品条码='" + Replace(scode, "'", "''") + "'", 500))
                If dsSpxxIn.商品信息.Rows.Count > 0 Then
                    ' Only the first matching row is rewritten with the full scanned code and the
                    ' derived price. A code of exactly 7 characters gets price 0. A non-numeric
                    ' tail makes Decimal.Parse throw, and the error is traced.
                    dsSpxxIn.商品信息(0).商品条码 = strBarCode
                    If strBarCode.Length > 7 Then
                        dsSpxxIn.商品信息(0).预设售价 = 0.01 * Decimal.Parse(strBarCode.Substring(7))
                    Else
                        dsSpxxIn.商品信息(0).预设售价 = 0
                    End If
                End If
            Else
                ' The leading wildcard matches stored barcodes that end with the scanned text, so
                ' a partial code can return several products, up to 500.
                dsSpxxIn.Merge(GetLocalSpxxTopN(dsSpxxIn, "商品条码 like '%" + Replace(strBarCode, "'", "''") + "'", 500))
                GetDbSqlForSpxxCount(dsSpxxIn, strBarCode)
            End If
        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
        End Try
        Return dsSpxxIn
    End Function

    ''' <summary>
    ''' Uses an exact barcode match limited to one row. A barcode starting with "270" returns the
    ''' cleared, empty dataset without querying.
    ''' </summary>
    Public Function GetSpxxFindByBarCodeForPdxx(ByVal dsSpxxIn As dsSpxx, ByVal strBarCode As String) As dsSpxx
        Try
            dsSpxxIn.Clear()
            '如果不是“270xxxx”打头的18位条码，
            If Not strBarCode.StartsWith("270") Then
                dsSpxxIn.Merge(GetLocalSpxxTopN(dsSpxxIn, "商品条码 = '" + Replace(strBarCode, "'", "''") + "'", 1))
                GetDbSqlForSpxxCount(dsSpxxIn, strBarCode)
            End If
        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
        End Try
        Return dsSpxxIn
    End Function

#End Region
End Class
