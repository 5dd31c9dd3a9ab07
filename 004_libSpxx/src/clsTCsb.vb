' Reads and writes rows of the 参数表 table through one of three database handles, chosen by init
' from EnumDbType. It also keeps an in-memory dsCsb cache of the type-20 rows that hold
' per-workstation, per-version and per-company settings. init must run before any other member,
' because every query and lookup depends on the handle, remote service and client ids it stores.
' gVvCoId and gVvId are written into each insert and most WHERE clauses, and changing either
' discards the cache. The InsertGlobalParaMemo paths upsert a setting by finding its CS_ID in the
' cache, updating or inserting, then reloading the cache.
Imports System.Data.SqlClient
Imports PCLASS_B001.pub
Imports libUser


Public Class clsTCsb


    ''' <summary>
    ''' Only three distinct values exist: ByCoId is 0, ByVvId is 1 and ByPcId is 2. Every alias
    ''' resolves to ByCoId or ByPcId, so Global and 有效 take the company path, while Local, All and
    ''' the others take the per-workstation path in the dispatchers.
    ''' </summary>
    Public Enum EffectRange
        ByCoId
        ByVvId
        ByPcId
        [Global] = ByCoId : 有效 = ByCoId
        LocalComputer = ByPcId : Local = ByPcId : optHandId = ByPcId : Pubshared = ByPcId : AllOperator = ByPcId : All = ByPcId
    End Enum

    ''' <summary>
    ''' These are CS_TypeCode values. ValueSPLB is 65, the literal that InsertCsbSpLb writes for
    ''' 商品类别 rows, and the Chinese members are aliases of the three values.
    ''' </summary>
    Public Enum tyTypeCode
        ValueSPLB = 65
        ValueJLDW = 64
        ValueSPYS = 66
        商品类别 = ValueSPLB : 计量单位 = ValueJLDW : 商品颜色 = ValueSPYS
    End Enum
    ''' <summary>
    ''' Goes into SQL text without quotes, as in CO_ID=0, so it is expected to hold numeric text.
    ''' "0" is also what GetVVCoIdDefault returns when no company is stored.
    ''' </summary>
    Private newgVvCoId As String = "0"
    Private newgVvId As String = "0"
    ''' <summary>
    ''' Set by init from the remote service. It is stored as CS_ParaName on per-workstation rows and
    ''' prefixes the keys that the Set... login methods write.
    ''' </summary>
    Private newgPcCode As String = ""
    ''' <summary>
    ''' Cache of type-20 rows filled by GetLocalGlobalCsb. It is reloaded only when it has no rows,
    ''' so writes must be followed by GetLocalGlobalCsbRefresh to become visible.
    ''' </summary>
    Private newdsCsb As New dsCsb
    ''' <summary>
    ''' Each data method branches on this value and uses only the matching handle, which is the only
    ''' handle init assigns. If no branch matches, the method runs no query.
    ''' </summary>
    Private dtMe As EnumDbType
    Private DataLocalMdb As clsTMdb
    Private DataLocalSql As clsTSql
    Private DataRemoteSql As clsTSql
    Private srvRemote As clsTVVReg
    ''' <summary>
    ''' Client ids from the remote service. The default and list lookups walk them in this order and
    ''' stop at the first id that has a value.
    ''' </summary>
    Private gPcCodes As ArrayList
    ''' <summary>
    ''' The setter builds a new, empty cache only when the value actually differs, so the next read
    ''' reloads rows for the new company. Assigning the same value keeps the cached rows.
    ''' </summary>
    Public Property gVvCoId() As String
        Get
            Return newgVvCoId
        End Get
        Set(ByVal Value As String)
            If Value <> newgVvCoId Then newdsCsb = New dsCsb
            newgVvCoId = Value
        End Set
    End Property
    ''' <summary>
    ''' Same rule as gVvCoId: a different version id empties the cache so the next read reloads it.
    ''' </summary>
    Public Property gVvId() As String
        Get
            Return newgVvId
        End Get
        Set(ByVal Value As String)
            If Value <> newgVvId Then newdsCsb = New dsCsb
            newgVvId = Value
        End Set
    End Property
    ''' <summary>
    ''' Unlike the company and version setters, changing this value keeps the cache. Rows selected
    ''' under the old workstation code stay until a refresh.
    ''' </summary>
    Public Property gPcCode() As String
        Get
            Return newgPcCode
        End Get
        Set(ByVal Value As String)
            newgPcCode = Value
        End Set
    End Property
    ''' <summary>
    ''' Reading this property first calls GetLocalGlobalCsb, so the caller gets a loaded cache
    ''' whenever the database has matching rows. Assigning replaces the cache object itself.
    ''' </summary>
    Public Property dsGCsb() As dsCsb
        Get
            GetLocalGlobalCsb(erCurrent)
            Return newdsCsb
        End Get
        Set(ByVal Value As dsCsb)
            newdsCsb = Value
        End Set
    End Property
    ''' <summary>
    ''' DataMeIn is stored in the field that matches DbTypeIn, and the other two handles stay unset.
    ''' srvRemoteIn then supplies this workstation's code and the ordered client id list.
    ''' </summary>
    Public Sub init(ByVal DbTypeIn As EnumDbType, ByVal DataMeIn As Object, ByVal srvRemoteIn As Object)
        dtMe = DbTypeIn
        If DbTypeIn = EnumDbType.Mdb Then
            DataLocalMdb = DataMeIn

        ElseIf DbTypeIn = EnumDbType.SqlServerCe Then
            DataLocalSql = DataMeIn

        ElseIf DbTypeIn = EnumDbType.SQLServer Then
            DataRemoteSql = DataMeIn

        End If
        srvRemote = srvRemoteIn
        gPcCode = srvRemote.GetClientIdOne()
        gPcCodes = New ArrayList
        gPcCodes = srvRemote.GetClientIds()
    End Sub
    ''' <summary>
    ''' Holds the range passed when the cache was last loaded, or ByCoId until then. dsGCsb passes
    ''' it back in, but the load query does not depend on it.
    ''' </summary>
    Dim erCurrent As EffectRange
    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a quoted SQL literal, and turns Nothing
    ''' into an empty string. For example, O'Neil becomes O''Neil.
    ''' </summary>
    Private Shared Function SqlStr(ByVal strIn As String) As String
        If strIn Is Nothing Then Return ""
        Return strIn.Replace("'", "''")
    End Function
    ''' <summary>
    ''' Clearing the rows in place makes GetLocalGlobalCsb see an empty cache and run its query
    ''' again. The result is the new row count, 0, or -1 when an exception was traced.
    ''' </summary>
    Private Function GetLocalGlobalCsbRefresh(ByVal erIn As EffectRange) As Integer
        Try
            newdsCsb.Clear()
            Return GetLocalGlobalCsb(erIn)
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            Return -1
        End Try

    End Function

    ''' <summary>
    ''' Returns the number of cached rows, 0 when there are none, or -1 after an exception has been
    ''' traced. The lookup helpers go on only when the result is greater than 0.
    ''' </summary>
    Private Function GetLocalGlobalCsb(ByVal erIn As EffectRange) As Integer
        Dim strSql As String = ""

        Try
            '本地数据库SqlServerCE
            '远程数据库sqlServer
            If Not srvRemote.IsNotRowNull(newdsCsb) Then


                ' Loads every type-20 row that matches the current company OR this workstation OR
                ' the current version, whatever erIn is. erIn is only recorded in erCurrent. The
                ' cache is reloaded only when empty, so later reads reuse these rows until
                ' GetLocalGlobalCsbRefresh clears them or gVvCoId or gVvId changes.
                strSql = "select * from 参数表 where CS_TypeCode='20' and ((CO_ID=" & gVvCoId & ") or (CS_ParaName='" & SqlStr(gPcCode) & "') or (VV_ID=" & gVvId & "))"

                ' The query result is merged into a new dataset object. A dsCsb reference that a
                ' caller took earlier through dsGCsb does not receive these rows.
                newdsCsb = New dsCsb


                If dtMe = EnumDbType.Mdb Then
                    newdsCsb.Merge(DataLocalMdb.GetDataSet(strSql, "参数表"))
                ElseIf dtMe = EnumDbType.SqlServerCe Then
                    newdsCsb.Merge(DataLocalSql.GetDataSet(strSql, "参数表"))
                ElseIf dtMe = EnumDbType.SQLServer Then
                    newdsCsb.Merge(DataRemoteSql.GetDataSet(strSql, "参数表"))
                End If
                erCurrent = erIn
            End If
            If srvRemote.IsNotRowNull(newdsCsb) Then
                Return newdsCsb.参数表.Rows.Count
            Else
                Return 0
            End If

        Catch ex As Exception
            clsTTrace.TraceError(ex)
            Return -1
        End Try

    End Function
    ''' <summary>
    ''' Empties the caller's dataset, then fills it with rows of the given type name for the current
    ''' company. The same dataset is returned, even after a traced exception.
    ''' </summary>
    Public Function GetCsbFilterByTypeName(ByRef dsCsbIn As dsCsb, ByVal strTypeName As String) As dsCsb
        Dim strSql As String = ""
        Try
            dsCsbIn.Clear()
            strSql = "select *  from  参数表 where CS_TypeName='" & SqlStr(strTypeName) & "' and CO_ID=" & gVvCoId
            '打开表

            If dtMe = EnumDbType.Mdb Then
                dsCsbIn.Merge(DataLocalMdb.GetDataSet(strSql, "参数表"))
            ElseIf dtMe = EnumDbType.SqlServerCe Then
                dsCsbIn.Merge(DataLocalSql.GetDataSet(strSql, "参数表"))
            ElseIf dtMe = EnumDbType.SQLServer Then
                dsCsbIn.Merge(DataRemoteSql.GetDataSet(strSql, "参数表"))
            End If

            Return dsCsbIn


        Catch ex As Exception
            clsTTrace.TraceError(ex)
            Return dsCsbIn
        End Try
    End Function

    '新增
    Public Function InsertCsb(ByVal rowCsbIn As dsCsb.参数表Row) As Integer
        Try

            If dtMe = EnumDbType.Mdb Then
                rowCsbIn.CS_ID = DataLocalMdb.GetCZID("311", 0)
                rowCsbIn.CS_ModiTime = Now()
                rowCsbIn.CO_ID = gVvCoId
                rowCsbIn.VV_ID = gVvId
                Return DataLocalMdb.InsertData(rowCsbIn)

            ElseIf dtMe = EnumDbType.SqlServerCe Then
                rowCsbIn.CS_ID = DataLocalSql.GetCZID("311", 0)
                rowCsbIn.CS_ModiTime = Now()
                rowCsbIn.CO_ID = gVvCoId
                rowCsbIn.VV_ID = gVvId
                Return DataLocalSql.InsertData(rowCsbIn)
            ElseIf dtMe = EnumDbType.SQLServer Then
                rowCsbIn.CS_ID = DataRemoteSql.GetCZID("311", 0)
                rowCsbIn.CS_ModiTime = Now()
                rowCsbIn.CO_ID = gVvCoId
                rowCsbIn.VV_ID = gVvId
                Return DataRemoteSql.InsertData(rowCsbIn)
            End If

        Catch ex As Exception
            Call clsTTrace.TraceError(ex)
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Builds a detached row in a throwaway dsCsb and passes it to the public overload, which
    ''' assigns the id, time, company and version again.
    ''' </summary>
    Private Function InsertCsb(ByVal strTypeCode As String, ByVal strTypeName As String, ByVal strParaCode As String, ByVal strParaName As String, ByVal strMemo As String) As Integer
        Dim ds As New dsCsb
        Try
            Dim row As dsCsb.参数表Row = ds.参数表.NewRow
            row.CS_TypeCode = strTypeCode
            row.CS_TypeName = strTypeName
            row.CS_ParaCode = strParaCode
            row.CS_ParaName = strParaName
            row.CS_ModiTime = Now()
            row.CS_Memo = strMemo
            row.VV_ID = gVvId
            row.CO_ID = gVvCoId
            Return InsertCsb(row)
        Catch ex As Exception
            Call clsTTrace.TraceError(ex)
            Return -1
        End Try
    End Function
    '删除
    Public Function DeleteCsb(ByVal strTypeCode As String, ByVal strParaCode As String) As Integer
        Dim strSql As String

        strSql = "delete from  参数表 where CS_TypeCode='" & SqlStr(strTypeCode) & "' and CS_ParaCode='" & SqlStr(strParaCode) & "' and CO_ID=" & gVvCoId

        Try
            If dtMe = EnumDbType.Mdb Then
                Return DataLocalMdb.ExecuteSQL(strSql)
            ElseIf dtMe = EnumDbType.SqlServerCe Then
                Return DataLocalSql.ExecuteSQL(strSql)
            ElseIf dtMe = EnumDbType.SQLServer Then
                Return DataRemoteSql.ExecuteSQL(strSql)
            End If

        Catch ex As Exception
            Call clsTTrace.TraceError(ex)
            Return -1
        End Try
    End Function
    '更新
    Public Function UpdateCsb(ByVal rowCsbIn As dsCsb.参数表Row) As Integer
        DeleteCsb(rowCsbIn.CS_TypeCode, rowCsbIn.CS_ParaCode)
        Return InsertCsb(rowCsbIn)
    End Function
    ''' <summary>
    ''' Updates code, name and memo in place, keyed by CS_ID, so the id, type, company and version
    ''' stay unchanged. strCsId is placed unquoted, as the numeric text the cache lookups return.
    ''' </summary>
    Private Function UpdateCsb(ByVal strCsId As String, _
            ByVal strParaCode As String, ByVal strParaName As String, ByVal strParaMemo As String) As Integer
        Dim ds As New DataSet
        Dim strSql As String
        strSql = "update 参数表 set CS_ParaCode='" & SqlStr(strParaCode) & _
                    "',CS_ParaName='" & SqlStr(strParaName) & _
                    "',CS_Memo='" & SqlStr(strParaMemo) & _
                    "' where CS_ID=" & strCsId

        Try
            If dtMe = EnumDbType.Mdb Then
                Return DataLocalMdb.ExecuteSQL(strSql)
            ElseIf dtMe = EnumDbType.SqlServerCe Then
                Return DataLocalSql.ExecuteSQL(strSql)
            ElseIf dtMe = EnumDbType.SQLServer Then
                Return DataRemoteSql.ExecuteSQL(strSql)
            End If

        Catch ex As Exception
            clsTTrace.TraceError(ex)
            Return -1
        End Try

    End Function
    '删除
    Private Function DeleteCsbByTypeCode(ByVal strTypeCode As String, ByVal strTypeName As String) As Integer
        Dim strSql As String

        strSql = "delete from  参数表 where CS_TypeCode='" & SqlStr(strTypeCode) & "' and CS_TypeName='" & SqlStr(strTypeName) & "' and CO_ID=" & gVvCoId
        Try
            If dtMe = EnumDbType.Mdb Then
                Return DataLocalMdb.ExecuteSQL(strSql)
            ElseIf dtMe = EnumDbType.SqlServerCe Then
                Return DataLocalSql.ExecuteSQL(strSql)
            ElseIf dtMe = EnumDbType.SQLServer Then
                Return DataRemoteSql.ExecuteSQL(strSql)
            End If
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Adds each CS_ParaCode → CS_ParaName pair to the caller's Hashtable and returns that same
    ''' table. A duplicate code makes Hashtable.Add throw, which is caught here, so the table holds
    ''' only the pairs added before that row.
    ''' </summary>
    Public Function GetCsbParaNameList(ByVal strTypeName As String, ByVal strReturn As Hashtable) As Hashtable
        Dim ds As New DataSet
        Dim strSql As String
        Dim row As DataRow

        Try
            strSql = "select CS_ParaCode,CS_ParaName from  参数表 where  CS_TypeName='" & _
                                    SqlStr(strTypeName) & _
                                    "' and  (CO_ID =" & gVvCoId & ")"
            '打开表
            If dtMe = EnumDbType.Mdb Then
                ds = DataLocalMdb.GetDataSet(strSql, "参数表")
            ElseIf dtMe = EnumDbType.SqlServerCe Then
                ds = DataLocalSql.GetDataSet(strSql, "参数表")
            ElseIf dtMe = EnumDbType.SQLServer Then
                ds = DataRemoteSql.GetDataSet(strSql, "参数表")
            End If
            If Not IsNothing(ds) Then
                If ds.Tables.Count > 0 Then
                    For Each row In ds.Tables(0).Rows '记录集游标
                        strReturn.Add(row(0), row(1))
                    Next
                End If
            End If

            Return strReturn
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            Return strReturn
        End Try
    End Function


    ''' <summary>
    ''' True when at least one row in the current company matches both codes. Any exception,
    ''' including a missing first table, yields False.
    ''' </summary>
    Public Function IsExistByTypeCode(ByVal strTypeCode As String, ByVal strParaCode As String) As Boolean
        Dim ds As New DataSet
        Dim strSql As String

        strSql = "select * from 参数表 where CS_TypeCode='" & SqlStr(strTypeCode) & _
                         "' and CS_ParaCode='" & SqlStr(strParaCode) & _
                         "' and (CO_ID=" & gVvCoId & ")"
        Try
            If dtMe = EnumDbType.Mdb Then
                ds.Merge(DataLocalMdb.GetDataSet(strSql, "参数表"))
            ElseIf dtMe = EnumDbType.SqlServerCe Then
                ds.Merge(DataLocalSql.GetDataSet(strSql, "参数表"))
            ElseIf dtMe = EnumDbType.SQLServer Then
                ds.Merge(DataRemoteSql.GetDataSet(strSql, "参数表"))
            End If

            If ds.Tables(0).Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            clsTTrace.TraceError(ex)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Returns the type code of the first row in the current company with this type name, or an
    ''' empty string when no row matches or an exception occurs.
    ''' </summary>
    Public Function FindTypeCodeByName(ByVal strTypeName As String) As String
        Dim ds As New DataSet
        Dim strSql As String

        strSql = "select CS_TypeCode from 参数表 where CS_TypeName='" & SqlStr(strTypeName) & "'"
        strSql = strSql & " and CO_ID=" & gVvCoId

        Try
            If dtMe = EnumDbType.Mdb Then
                ds = DataLocalMdb.GetDataSet(strSql, "参数表")
            ElseIf dtMe = EnumDbType.SqlServerCe Then
                ds = DataLocalSql.GetDataSet(strSql, "参数表")
            ElseIf dtMe = EnumDbType.SQLServer Then
                ds = DataRemoteSql.GetDataSet(strSql, "参数表")
            End If
            If Not IsNothing(ds) Then
                If ds.Tables(0).Rows.Count > 0 Then
                    Return ds.Tables(0).Rows(0)("CS_TypeCode")
                Else
                    Return ""
                End If
            Else
                Return ""
            End If
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            Return ""
        End Try

    End Function
    '选择
    Private Function GetCsIDByPcCode(ByVal strTypeCode As String, ByVal strParaCode As String) As String
        If GetLocalGlobalCsb(EffectRange.ByPcId) > 0 Then
            Dim dsr() As DataRow
            Dim strWhere As String

            strWhere = "CS_ParaCode='" & strParaCode & _
                                "' and CS_ParaName='" & gPcCode & _
                                "' "
            ' dsGCsb calls GetLocalGlobalCsb again, but that call returns at once because the
            ' cache was just confirmed non-empty.
            dsr = dsGCsb.参数表.Select(strWhere)
            If dsr.Length > 0 Then
                Return dsr(0)("CS_ID")
            Else
                Return ""
            End If
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Matches the parameter code together with both the current version and the current company,
    ''' so rows saved under another version are skipped.
    ''' </summary>
    Private Function GetCsIDByVVid(ByVal strTypeCode As String, ByVal strParaCode As String) As String
        If GetLocalGlobalCsb(EffectRange.ByVvId) > 0 Then
            Dim dsr() As DataRow
            dsr = dsGCsb.参数表.Select("CS_ParaCode='" & strParaCode & "' and VV_ID=" & gVvId & " and CO_ID=" & gVvCoId)

            If dsr.Length > 0 Then
                Return dsr(0)("CS_ID")
            Else
                Return ""
            End If
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Matches only the parameter code and company. Every insert stamps CO_ID, so rows written by
    ''' the per-workstation or per-version paths for the same code can also be the first match.
    ''' </summary>
    Private Function GetCsIDByCoId(ByVal strTypeCode As String, ByVal strParaCode As String) As String
        If GetLocalGlobalCsb(EffectRange.ByCoId) > 0 Then
            Dim dsr() As DataRow

            dsr = dsGCsb.参数表.Select("CS_ParaCode='" & strParaCode & "' and CO_ID=" & gVvCoId)
            If dsr.Length > 0 Then
                Return dsr(0)("CS_ID")
            Else
                Return ""
            End If
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Same company-only match as GetCsIDByCoId, but returns CS_Memo, the stored value of the
    ''' setting.
    ''' </summary>
    Private Function GetParaMemoByCoId(ByVal strParaCode As String) As String
        If GetLocalGlobalCsb(EffectRange.ByCoId) > 0 Then
            Dim dsr() As DataRow

            dsr = dsGCsb.参数表.Select("CS_ParaCode='" & strParaCode & "' and CO_ID=" & gVvCoId)
            If dsr.Length > 0 Then
                Return dsr(0)("CS_Memo")
            Else
                Return ""
            End If
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' strPcCode lets the login helpers read rows saved by other client ids. The cache holds every
    ''' type-20 row of the current company, so such rows are found when they share that CO_ID.
    ''' </summary>
    Private Function GetParaMemoByPcCode(ByVal strParaCode As String, Optional ByVal strPcCode As String = "") As String
        If strPcCode = "" Then strPcCode = gPcCode
        If GetLocalGlobalCsb(EffectRange.ByPcId) > 0 Then
            Dim dsr() As DataRow
            dsr = dsGCsb.参数表.Select("CS_ParaCode='" & strParaCode & "' and CS_ParaName='" & strPcCode & "'")

            If dsr.Length > 0 Then
                Return dsr(0)("CS_Memo")
            Else
                Return ""
            End If
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Reads the memo of the first cached row matching the code, current version and current
    ''' company, or an empty string.
    ''' </summary>
    Private Function GetParaMemoByVVId(ByVal strParaCode As String) As String
        If GetLocalGlobalCsb(EffectRange.ByVvId) > 0 Then
            Dim dsr() As DataRow
            dsr = dsGCsb.参数表.Select("CS_ParaCode='" & strParaCode & "' and VV_ID=" & gVvId & " and CO_ID=" & gVvCoId)
            If dsr.Length > 0 Then
                Return dsr(0)("CS_Memo")
            Else
                Return ""
            End If
        Else
            Return ""
        End If
    End Function
    '商品类别
    Public Sub InsertCsbSpLb(ByVal strParaCode As String, ByVal strParaName As String)
        InsertCsb("65", "商品类别", strParaCode, strParaName, "")
    End Sub
    ''' <summary>
    ''' For each first-column value in dsSplb's first table that is not already a 商品类别 name, inserts
    ''' a new row under a code from clsTComm.GetCZID("CSM"). hsSplb is not updated inside the loop,
    ''' so a name repeated in dsSplb is inserted once per occurrence.
    ''' </summary>
    Public Sub InsertCsbSplbFromSpxx(ByVal dsSplb As DataSet)
        Dim hsSplb As New Hashtable
        hsSplb = GetCsbParaNameList("商品类别", hsSplb)

        Dim row As DataRow
        Dim czid As clsTComm
        Try
            czid = New clsTComm

            If dtMe = EnumDbType.Mdb Then
                If DataLocalMdb.IsNotRowNull(dsSplb) Then
                    For Each row In dsSplb.Tables(0).Rows
                        If Not hsSplb.ContainsValue(row(0)) Then
                            Call InsertCsbSpLb(czid.GetCZID("CSM"), row(0))
                        End If
                    Next
                End If
            ElseIf dtMe = EnumDbType.SqlServerCe Then
                If DataLocalSql.IsNotRowNull(dsSplb) Then
                    For Each row In dsSplb.Tables(0).Rows
                        If Not hsSplb.ContainsValue(row(0)) Then
                            Call InsertCsbSpLb(czid.GetCZID("CSM"), row(0))
                        End If
                    Next
                End If
            ElseIf dtMe = EnumDbType.SQLServer Then
                If DataRemoteSql.IsNotRowNull(dsSplb) Then
                    For Each row In dsSplb.Tables(0).Rows
                        If Not hsSplb.ContainsValue(row(0)) Then
                            Call InsertCsbSpLb(czid.GetCZID("CSM"), row(0))
                        End If
                    Next
                End If
            End If

        Catch ex As Exception
            Call clsTTrace.TraceError(ex)
        End Try
    End Sub
    '库存变动类型
    Private Sub InsertCsbKcbdlx()
        Try
            Dim hsKcbdlx As New Hashtable
            hsKcbdlx = GetCsbParaNameList("库存变动类型", hsKcbdlx)
            If hsKcbdlx.Count < 10 Then
                DeleteCsbByTypeCode("78", "库存变动类型")
                InsertCsb("78", "库存变动类型", "0", "0:所有变动类型", "")
                InsertCsb("78", "库存变动类型", "1", "1:商品采购进货", "")
                InsertCsb("78", "库存变动类型", "6", "6:商品采购退货", "")
                InsertCsb("78", "库存变动类型", "3", "3:商品库存报损", "")
                InsertCsb("78", "库存变动类型", "4", "4:商品库存报溢", "")
                InsertCsb("78", "库存变动类型", "5", "5:商品库存盘点", "")
                InsertCsb("78", "库存变动类型", "7", "7:商品批发出货", "")
                InsertCsb("78", "库存变动类型", "8", "8:商品批发退货", "")
                InsertCsb("78", "库存变动类型", "2", "2:商品销售出货", "")
                InsertCsb("78", "库存变动类型", "9", "9:商品销售退货", "")
            End If
        Catch ex As Exception
            Call clsTTrace.TraceError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a type "33" row whose code and name are both strVer. InsertCsb then assigns its final
    ''' id, time, company and version.
    ''' </summary>
    Public Function InsertVer(ByVal strVer As String, ByVal strMemo As String) As Integer
        Dim ds As New dsCsb

        Dim row As dsCsb.参数表Row = ds.参数表.NewRow

        If dtMe = EnumDbType.Mdb Then
            row.CS_ID = DataLocalMdb.GetCZID("C01")
        ElseIf dtMe = EnumDbType.SqlServerCe Then
            row.CS_ID = DataLocalSql.GetCZID("C01")
        ElseIf dtMe = EnumDbType.SQLServer Then
            row.CS_ID = DataRemoteSql.GetCZID("C01")
        End If

        row.CS_TypeCode = "33"
        row.CS_TypeName = "版本列表"
        row.CS_ParaCode = strVer
        row.CS_ParaName = strVer
        row.CS_Memo = strMemo
        Return InsertCsb(row)
    End Function


    ''' <summary>
    ''' Deletes the type "33" row for this version in the current company and returns DeleteCsb's
    ''' integer result as text.
    ''' </summary>
    Public Function DeleteVer(ByVal strVer As String, ByVal strCOId As String) As String
        Return DeleteCsb("33", strVer)
    End Function
#Region "全局参数（ByVVId）"
    ''' <summary>
    ''' Routes to the company, workstation or version upsert, defaulting to the workstation path.
    ''' Since every alias equals ByCoId or ByPcId, any named EffectRange member reaches one of the
    ''' three branches.
    ''' </summary>
    Public Function InsertGlobalParaMemo(ByVal strParaCode As String, ByVal strParaMemo As String, Optional ByVal erIn As EffectRange = EffectRange.ByPcId) As integer
        If erIn = EffectRange.ByCoId Then
            Return InsertGlobalParaMemoByCoId(strParaCode, strParaMemo)

        ElseIf erIn = EffectRange.ByPcId Then
            return InsertGlobalParaMemoByPcCode(strParaCode, strParaMemo)


        ElseIf erIn = EffectRange.ByVvId Then
            Return InsertGlobalParaMemoByVVId(strParaCode, strParaMemo)

        End If
    End Function


    ''' <summary>
    ''' Routes to the matching cache lookup and returns the stored memo. An empty string means no
    ''' row was found.
    ''' </summary>
    Public Function GetGlobalParaMemo(ByVal strParaCode As String, Optional ByVal erIn As EffectRange = EffectRange.ByPcId) As String
        If erIn = EffectRange.ByCoId Then
            Return GetGlobalParaMemoByCoId(strParaCode)

        ElseIf erIn = EffectRange.ByPcId Then
            Return GetGlobalParaMemoByPcCode(strParaCode)


        ElseIf erIn = EffectRange.ByVvId Then
            Return GetGlobalParaMemoByVVId(strParaCode)

        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Updates the cached row for this code and workstation in place when one exists. Otherwise it
    ''' inserts a type "20" row named 全局参数定义 with this workstation's code in CS_ParaName.
    ''' </summary>
    Private Function InsertGlobalParaMemoByPcCode(ByVal strParaCode As String, ByVal strParaMemo As String) As integer
        Try
            Dim intResult As Integer
            Dim strTempCSId As String
            strTempCSId = GetCsIDByPcCode("20", strParaCode)
            If strTempCSId.Length > 0 Then
                intResult = UpdateCsb(strTempCSId, strParaCode, gPcCode, strParaMemo)
            Else
                intResult = InsertCsb("20", "全局参数定义", strParaCode, gPcCode, strParaMemo)
            End If
            ' The cache reloads only when empty, so without this refresh later reads would keep
            ' returning the old memo.
            GetLocalGlobalCsbRefresh(EffectRange.ByPcId)
            Return intResult

        Catch ex As Exception
            Call clsTTrace.TraceError(ex)
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Same upsert keyed on the version: the version id goes into CS_ParaName, and the lookup also
    ''' requires the current VV_ID and CO_ID.
    ''' </summary>
    Private Function InsertGlobalParaMemoByVVId(ByVal strParaCode As String, ByVal strParaMemo As String) As Integer
        Try
            Dim intResult As Integer
            Dim strTempCSId As String
            strTempCSId = GetCsIDByVVid("20", strParaCode)
            If strTempCSId.Length > 0 Then
                intResult = UpdateCsb(strTempCSId, strParaCode, gVvId, strParaMemo)
            Else
                intResult = InsertCsb("20", "全局参数定义", strParaCode, gVvId, strParaMemo)
            End If
            GetLocalGlobalCsbRefresh(EffectRange.ByVvId)
            Return intResult

        Catch ex As Exception
            Call clsTTrace.TraceError(ex)
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Same upsert keyed on the company: the company id goes into CS_ParaName, and the lookup
    ''' matches on CO_ID alone.
    ''' </summary>
    Private Function InsertGlobalParaMemoByCoId(ByVal strParaCode As String, ByVal strParaMemo As String) As Integer
        Try
            Dim intResult As Integer
            Dim strTempCSId As String
            strTempCSId = GetCsIDByCoId("20", strParaCode)
            If strTempCSId.Length > 0 Then
                intResult = UpdateCsb(strTempCSId, strParaCode, gVvCoId, strParaMemo)
            Else
                intResult = InsertCsb("20", "全局参数定义", strParaCode, gVvCoId, strParaMemo)
            End If
            GetLocalGlobalCsbRefresh(EffectRange.ByCoId)
            Return intResult

        Catch ex As Exception
            Call clsTTrace.TraceError(ex)
            Return -1
        End Try
    End Function
    Private Function GetGlobalParaMemoByPcCode(ByVal strParaCode As String) As String
        Return GetParaMemoByPcCode(strParaCode)
    End Function

    Private Function GetGlobalParaMemoByVVId(ByVal strParaCode As String) As String
        Return GetParaMemoByVVId(strParaCode)
    End Function
    Private Function GetGlobalParaMemoByCoId(ByVal strParaCode As String) As String
        Return GetParaMemoByCoId(strParaCode)
    End Function

#End Region


#Region "VV用户登录"
    ''' <summary>
    ''' Tries each client id in order with the key "&lt;id&gt;_VVUserID". For example, with ids A
    ''' and B where only B stores "7", the result is "7"; with none stored it is an empty string.
    ''' </summary>
    Public Function GetVVUserIdDefault() As String
        Dim strTempId As String
        Dim strTempUser As String
        Dim paraCode As String
        '选择PC
        For Each strTempId In gPcCodes
            paraCode = strTempId & "_VVUserID"
            strTempUser = GetParaMemoByPcCode(paraCode, strTempId)
            If strTempUser <> "" Then
                Return strTempUser
            End If
        Next
        Return ""
    End Function
    '得到默认程序
    Public Function GetProgramTypeDefault() As EnumAppType
        Try
            Dim strPara1 As String = gPcCode & "_ProgramType"
            Dim strPara2 As String = GetGlobalParaMemoByPcCode(strPara1)
            If strPara2 <> "" Then
                Return CType(strPara2, EnumAppType)
            Else
                Return -1
            End If
        Catch ex As Exception
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Returns the first non-empty "&lt;id&gt;_VVUserList" memo found across the client ids. The
    ''' list is comma-joined and normally starts with a comma.
    ''' </summary>
    Private Function GetVVUserList() As String
        Dim strTempId As String
        Dim strTempUser As String
        Dim paraCode As String
        '选择PC
        For Each strTempId In gPcCodes
            paraCode = strTempId & "_VVUserList"
            strTempUser = GetParaMemoByPcCode(paraCode, strTempId)
            If strTempUser.Length > 0 Then
                Return strTempUser
            End If
        Next
        Return ""

    End Function
    ''' <summary>
    ''' Drops one leading comma and splits on commas, so ",3,8" gives {"3","8"}. An empty list gives
    ''' a single empty string.
    ''' </summary>
    Public Function GetVVUserRange() As String()
        Dim strTempUser As String = GetVVUserList()
        If strTempUser.StartsWith(",") Then
            strTempUser = strTempUser.Remove(0, 1)
        End If
        Return strTempUser.Split(CType(",", Char))
    End Function
    ''' <summary>
    ''' For every client id and user id, reads "&lt;client&gt;_&lt;user&gt;Info". Hashtable.Add
    ''' throws if two client ids hold info for the same user id, and this method does not catch that
    ''' exception.
    ''' </summary>
    Public Function GetVVUserInfos() As Hashtable
        Dim ids() As String = GetVVUserRange()
        Dim dic As New Hashtable

        Dim strTempId As String
        Dim id As String
        Dim strTempInfo As String
        Dim paraCode As String
        '选择PC
        For Each strTempId In gPcCodes
            For Each id In ids
                paraCode = strTempId & "_" & id & "Info"
                strTempInfo = GetParaMemoByPcCode(paraCode, strTempId)
                If strTempInfo <> "" Then
                    dic.Add(id, strTempInfo)
                End If
            Next
        Next
        Return dic
    End Function

    ''' <summary>
    ''' An empty id is ignored. Otherwise the id is upserted under this workstation's "_VVUserID"
    ''' key, and exceptions are dropped.
    ''' </summary>
    Public Sub SetVVUserIdDefault(ByVal strVVUserId As String)
        '设置用户默认值
        Try
            If strVVUserId <> "" Then
                Dim strParaCode As String = gPcCode & "_VVUserID"
                InsertGlobalParaMemoByPcCode(strParaCode, strVVUserId)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' CType of an enum to String gives its numeric text, which GetProgramTypeDefault converts
    ''' back.
    ''' </summary>
    Public Sub SetProgramTypeDefault(ByVal appType As EnumAppType)
        Try

            Dim strPara1 As String = gPcCode & "_ProgramType"
            InsertGlobalParaMemoByPcCode(strPara1, CType(appType, String))
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The list may come from any client id, but it is written back under this workstation's key.
    ''' With ",3" found under B and the current code A, adding 9 stores ",3,9" as A_VVUserList. The
    ''' info row is written whether or not the id was new.
    ''' </summary>
    Public Sub SetNewVVUserInfo(ByVal strVVUserID As String, ByVal strVVUserInfo As String)
        Dim strVVUserList As String
        Dim strVVUserList2 As String
        Dim strParaCode3 As String

        Try
            If strVVUserID <> "" Then
                strVVUserList = GetVVUserList()
                strVVUserList2 = gPcCode & "_VVUserList"
                ' Membership is tested on whole comma-separated entries. With a list of ",12",
                ' id "1" is not present and is appended.
                If Not ("," & strVVUserList & ",").Contains("," & strVVUserID & ",") Then
                    ' Appending to an empty list gives ",9". That leading comma is what
                    ' GetVVUserRange strips.
                    strVVUserList = strVVUserList & "," & strVVUserID
                    InsertGlobalParaMemoByPcCode(strVVUserList2, strVVUserList)
                End If


                strParaCode3 = gPcCode & "_" & strVVUserID & "Info"
                InsertGlobalParaMemoByPcCode(strParaCode3, strVVUserInfo)
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "VV机构登录"
    ''' <summary>
    ''' Skips empty values and "0" while walking the client ids in order, and returns "0" when none
    ''' qualifies.
    ''' </summary>
    Public Function GetVVCoIdDefault() As String
        Dim strTempId As String
        Dim strTempCoId As String
        Dim paraCode As String
        '选择PC
        For Each strTempId In gPcCodes
            paraCode = strTempId & "_VVCoID"
            strTempCoId = GetParaMemoByPcCode(paraCode, strTempId)
            If Not String.IsNullOrEmpty(strTempCoId) Then
                If strTempCoId <> "0" Then
                    Return strTempCoId
                End If
            End If
        Next
        Return "0"
    End Function

    ''' <summary>
    ''' Returns the first non-empty "&lt;id&gt;_VVCoList" memo found across the client ids, or an
    ''' empty string.
    ''' </summary>
    Private Function GetVVCoList() As String
        Dim strTempId As String
        Dim strTempCo As String
        Dim paraCode As String

        For Each strTempId In gPcCodes
            paraCode = strTempId & "_VVCoList"
            strTempCo = GetParaMemoByPcCode(paraCode, strTempId)
            If strTempCo.Length > 0 Then
                Return strTempCo
            End If
        Next
        Return ""

    End Function
    ''' <summary>
    ''' Same split as GetVVUserRange: ",25,5" gives {"25","5"}.
    ''' </summary>
    Public Function GetVVCoRange() As String()
        Dim strTempCo As String = GetVVCoList()
        If strTempCo.StartsWith(",") Then
            strTempCo = strTempCo.Remove(0, 1)
        End If
        Return strTempCo.Split(CType(",", Char))
    End Function
    ''' <summary>
    ''' Uses the same "&lt;client&gt;_&lt;id&gt;Info" key format as GetVVUserInfos, so a company id
    ''' and a user id with the same text read the same row. A duplicate id across client ids makes
    ''' Hashtable.Add throw.
    ''' </summary>
    Public Function GetVVCoInfos() As Hashtable
        Dim ids() As String = GetVVCoRange()
        Dim dic As New Hashtable


        Dim strTempId As String
        Dim strTempInfo As String
        Dim paraCode As String

        For Each strTempId In gPcCodes
            For Each id As String In ids
                paraCode = strTempId & "_" & id & "Info"
                strTempInfo = GetParaMemoByPcCode(paraCode, strTempId)
                If strTempInfo <> "" Then
                    dic.Add(id, strTempInfo)
                End If
            Next
        Next
        Return dic
    End Function

    ''' <summary>
    ''' Stores a non-empty value under "&lt;gPcCode&gt;_VVCoID", which GetVVCoIdDefault reads back.
    ''' Exceptions are dropped.
    ''' </summary>
    Public Sub SetVVCoIdDefault(ByVal strVVUserId As String)
        '设置机构默认值
        Try
            If strVVUserId <> "" Then
                Dim strParaCode As String = gPcCode & "_VVCoID"
                InsertGlobalParaMemoByPcCode(strParaCode, strVVUserId)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Works like SetNewVVUserInfo: the list is read from any client id, written under this
    ''' workstation's "_VVCoList" key, and the info is upserted every time.
    ''' </summary>
    Public Sub SetNewVVCoInfo(ByVal strVVCoID As String, ByVal strVVCoInfo As String)
        Dim strVVCoList As String
        Dim strVVCoList2 As String
        Dim strParaCode3 As String

        Try
            If strVVCoID <> "" Then
                strVVCoList = GetVVCoList()
                strVVCoList2 = gPcCode & "_VVCoList"
                ' This uses the same whole-entry membership test as the user list. With ",25", id
                ' "5" is appended.
                If Not ("," & strVVCoList & ",").Contains("," & strVVCoID & ",") Then
                    strVVCoList = strVVCoList & "," & strVVCoID
                    InsertGlobalParaMemoByPcCode(strVVCoList2, strVVCoList)
                End If


                strParaCode3 = gPcCode & "_" & strVVCoID & "Info"
                InsertGlobalParaMemoByPcCode(strParaCode3, strVVCoInfo)
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region


#Region "20100410 应用到localVersionIncsbDefaultValue"
    ''' <summary>
    ''' Sets both CO_ID and VV_ID on every row, of any type, where either column is null. A row with
    ''' CO_ID 5 and a null VV_ID therefore gets the current company as well.
    ''' </summary>
    Private Function UpdateCsbVVCoDefaultValue() As Integer
        Dim ds As New DataSet
        Dim strSql As String
        strSql = "update 参数表 set CO_ID=" & gVvCoId & ",VV_ID=" & gVvId & " where (CO_ID is null) or (VV_ID is null) "
        Try
            If dtMe = EnumDbType.Mdb Then
                Return DataLocalMdb.ExecuteSQL(strSql)
            ElseIf dtMe = EnumDbType.SqlServerCe Then
                Return DataLocalSql.ExecuteSQL(strSql)
            ElseIf dtMe = EnumDbType.SQLServer Then
                Return DataRemoteSql.ExecuteSQL(strSql)
            End If
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Seeding runs first, and its rows already carry company and version from InsertCsb. The null
    ''' stamp afterwards reaches only rows saved without them.
    ''' </summary>
    Public Function UpdateCsbDefaultValue() As Integer
        '20110709 添加库存变动类型参数表
        InsertCsbKcbdlx()

        UpdateCsbVVCoDefaultValue()

    End Function
#End Region
End Class
