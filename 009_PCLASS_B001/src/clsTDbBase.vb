Imports System.Data.Common
Imports System.Globalization

Namespace pub

    ''' <summary>
    ''' 数据访问基类: what clsTSql (SQL Server) and clsTMdb (Access) share. A statement runs
    ''' on the connection of the derived class, which is opened for the call and closed again when it
    ''' was closed before. Errors are thrown to the caller, except inside ExecuteSQLs, which traces a
    ''' failed statement and goes on with the next.
    ''' </summary>
    Public MustInherit Class clsTDbBase

        ''' <summary>The connection the statements run on (cnnData of the derived class).</summary>
        Protected MustOverride Function GetConnection() As DbConnection
        ''' <summary>A data adapter for a select command of this provider.</summary>
        Protected MustOverride Function NewAdapter(ByVal cmd As DbCommand) As DbDataAdapter
        ''' <summary>Parameter marker i in statement text ("@p0" for SQL Server, "?" for Jet).</summary>
        Protected MustOverride Function ParamMarker(ByVal i As Integer) As String
        ''' <summary>Table exists in the database.</summary>
        Protected MustOverride Function TableExists(ByVal strTable As String) As Boolean
        ''' <summary>Column exists in the table or view.</summary>
        Protected MustOverride Function ColumnExists(ByVal strTable As String, ByVal strColumn As String) As Boolean
        ''' <summary>Column type text for CREATE/ALTER from a definition (ADO type name).</summary>
        Protected MustOverride Function GetColumnTypeSql(ByVal stDef As clsTData.stTableDefine) As String

#Region "执行"

        ''' <summary>Runs one statement; returns the rows affected (-1 for DDL).</summary>
        Public Function ExecuteSQL(ByVal strSql As String) As Integer
            Return ExecuteWithParams(strSql, Nothing)
        End Function

        ''' <summary>
        ''' Runs each non-blank statement of the list on one opened connection. A statement that fails
        ''' is traced and the rest still run. Returns the sum of the rows affected.
        ''' </summary>
        Public Function ExecuteSQLs(ByVal arySql As ArrayList) As Integer
            Dim iRet As Integer = 0
            If arySql Is Nothing Then Return 0
            Dim cnn As DbConnection = RequireConnection()
            Dim bOpened As Boolean = (cnn.State <> ConnectionState.Open)
            Try
                If bOpened Then cnn.Open()
                For Each o As Object In arySql
                    If o Is Nothing OrElse IsDBNull(o) Then Continue For
                    Dim strSql As String = CStr(o)
                    If strSql.Trim.Length = 0 Then Continue For
                    Try
                        Using cmd As DbCommand = cnn.CreateCommand()
                            cmd.CommandText = strSql
                            Dim n As Integer = cmd.ExecuteNonQuery()
                            If n > 0 Then iRet += n
                        End Using
                    Catch ex As Exception
                        clsTTrace.TraceError(New Exception(ex.Message & " SQL: " & strSql, ex))
                    End Try
                Next
            Finally
                If bOpened Then cnn.Close()
            End Try
            Return iRet
        End Function

        ''' <summary>Fills a new DataSet with the result of strSql in a table named strTableName.</summary>
        Public Function GetDataSet(ByVal strSql As String, ByVal strTableName As String) As DataSet
            Return GetDataSetWithParams(strSql, strTableName, Nothing)
        End Function

        ''' <summary>Runs a statement with values for its markers (ParamMarker(0), (1), ...).</summary>
        Protected Function ExecuteWithParams(ByVal strSql As String, ByVal values() As Object) As Integer
            Dim cnn As DbConnection = RequireConnection()
            Dim bOpened As Boolean = (cnn.State <> ConnectionState.Open)
            Try
                If bOpened Then cnn.Open()
                Using cmd As DbCommand = cnn.CreateCommand()
                    cmd.CommandText = strSql
                    AddParams(cmd, values)
                    Return cmd.ExecuteNonQuery()
                End Using
            Finally
                If bOpened Then cnn.Close()
            End Try
        End Function

        Protected Function GetDataSetWithParams(ByVal strSql As String, ByVal strTableName As String, ByVal values() As Object) As DataSet
            Dim ds As New DataSet
            Dim cnn As DbConnection = RequireConnection()
            Using cmd As DbCommand = cnn.CreateCommand()
                cmd.CommandText = strSql
                AddParams(cmd, values)
                Dim da As DbDataAdapter = NewAdapter(cmd)
                da.Fill(ds, strTableName)
            End Using
            Return ds
        End Function

        ''' <summary>First column of the first row, or Nothing.</summary>
        Protected Function GetScalarWithParams(ByVal strSql As String, ByVal values() As Object) As Object
            Dim cnn As DbConnection = RequireConnection()
            Dim bOpened As Boolean = (cnn.State <> ConnectionState.Open)
            Try
                If bOpened Then cnn.Open()
                Using cmd As DbCommand = cnn.CreateCommand()
                    cmd.CommandText = strSql
                    AddParams(cmd, values)
                    Return cmd.ExecuteScalar()
                End Using
            Finally
                If bOpened Then cnn.Close()
            End Try
        End Function

        Private Sub AddParams(ByVal cmd As DbCommand, ByVal values() As Object)
            If values Is Nothing Then Return
            For i As Integer = 0 To values.Length - 1
                Dim p As DbParameter = cmd.CreateParameter()
                p.ParameterName = "@p" & i
                Dim v As Object = values(i)
                If v Is Nothing Then v = DBNull.Value
                p.Value = v
                cmd.Parameters.Add(p)
            Next
        End Sub

        Private Function RequireConnection() As DbConnection
            Dim cnn As DbConnection = GetConnection()
            If cnn Is Nothing Then Throw New InvalidOperationException("数据库未连接")
            Return cnn
        End Function

#End Region

#Region "结果检查"

        ''' <summary>The DataSet exists and holds at least one table.</summary>
        Public Function IsNotNull(ByVal dsIn As DataSet) As Boolean
            Return dsIn IsNot Nothing AndAlso dsIn.Tables.Count > 0
        End Function

        ''' <summary>The DataSet exists and its first table holds at least one row.</summary>
        Public Function IsNotRowNull(ByVal dsIn As DataSet) As Boolean
            Return IsNotNull(dsIn) AndAlso dsIn.Tables(0).Rows.Count > 0
        End Function

#End Region

#Region "操作ID"

        Private Shared lastCzid As Long = 0
        Private Shared ReadOnly lockCzid As New Object

        ''' <summary>
        ''' 操作ID: the 3-character type code, then yyMMddHHmmss and the milliseconds (18 characters
        ''' for a 3-character code; characters 4-9 are the date). IDs from this process only grow:
        ''' one that would not be above the last issued takes the last plus one.
        ''' </summary>
        Public Function GetCZID(ByVal strType As String) As String
            Return NewCZID(strType, -1)
        End Function

        ''' <summary>
        ''' As GetCZID(strType), with the last three digits taken from iIndex (its position, e.g. the
        ''' line number within a sale) instead of the milliseconds.
        ''' </summary>
        Public Function GetCZID(ByVal strType As String, ByVal iIndex As Integer) As String
            Return NewCZID(strType, iIndex)
        End Function

        Friend Shared Function NewCZID(ByVal strType As String, ByVal iIndex As Integer) As String
            Dim dtNow As DateTime = DateTime.Now
            Dim lTail As Long = Long.Parse(dtNow.ToString("yyMMddHHmmss", CultureInfo.InvariantCulture)) * 1000
            If iIndex >= 0 Then
                lTail += iIndex Mod 1000
            Else
                lTail += dtNow.Millisecond
            End If
            SyncLock lockCzid
                If lTail <= lastCzid Then lTail = lastCzid + 1
                lastCzid = lTail
            End SyncLock
            Return strType & lTail.ToString("000000000000000", CultureInfo.InvariantCulture)
        End Function

#End Region

#Region "数据行"

        ''' <summary>
        ''' Inserts the row into the table named by its DataTable, with parameters. Columns holding
        ''' DBNull, auto-increment and expression columns are left out, so the table's defaults apply.
        ''' Returns the rows affected.
        ''' </summary>
        Public Function InsertData(ByVal rowIn As DataRow) As Integer
            Dim cols As List(Of DataColumn) = GetInsertColumns(rowIn)
            Dim names As New List(Of String)
            Dim marks As New List(Of String)
            Dim values As New List(Of Object)
            For Each c As DataColumn In cols
                names.Add("[" & c.ColumnName & "]")
                marks.Add(ParamMarker(values.Count))
                values.Add(rowIn(c))
            Next
            Dim strSql As String = "insert into [" & rowIn.Table.TableName & "] (" & String.Join(",", names.ToArray()) & ") values (" & String.Join(",", marks.ToArray()) & ")"
            Return ExecuteWithParams(strSql, values.ToArray())
        End Function

        ''' <summary>The INSERT statement for the row with its values written as literals.</summary>
        Public Function GetDataRowToInsertSql(ByVal rowIn As DataRow) As String
            Dim cols As List(Of DataColumn) = GetInsertColumns(rowIn)
            Dim names As New List(Of String)
            Dim values As New List(Of String)
            For Each c As DataColumn In cols
                names.Add(c.ColumnName)
                values.Add(ToSqlLiteral(rowIn(c)))
            Next
            Return "insert into " & rowIn.Table.TableName & " (" & String.Join(",", names.ToArray()) & ") values (" & String.Join(",", values.ToArray()) & ")"
        End Function

        Private Shared Function GetInsertColumns(ByVal rowIn As DataRow) As List(Of DataColumn)
            Dim lst As New List(Of DataColumn)
            For Each c As DataColumn In rowIn.Table.Columns
                If c.AutoIncrement OrElse c.Expression <> "" Then Continue For
                If IsDBNull(rowIn(c)) OrElse rowIn(c) Is Nothing Then Continue For
                lst.Add(c)
            Next
            Return lst
        End Function

        Private Shared Function ToSqlLiteral(ByVal v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return "NULL"
            If TypeOf v Is String Then Return "'" & CStr(v).Replace("'", "''") & "'"
            If TypeOf v Is DateTime Then Return "'" & CDate(v).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & "'"
            If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
            If TypeOf v Is Guid Then Return "'" & v.ToString() & "'"
            If TypeOf v Is IFormattable Then Return CType(v, IFormattable).ToString(Nothing, CultureInfo.InvariantCulture)
            Return "'" & v.ToString().Replace("'", "''") & "'"
        End Function

        ''' <summary>The values of one column of a table, in table order.</summary>
        Public Function GetKeyValues(ByVal strTableName As String, ByVal strKeyName As String) As Array
            Dim ds As DataSet = GetDataSet("select [" & strKeyName & "] from [" & strTableName & "]", strTableName)
            Dim lst As New ArrayList
            For Each r As DataRow In ds.Tables(0).Rows
                lst.Add(r(0))
            Next
            Return lst.ToArray()
        End Function

#End Region

#Region "表结构"

        ''' <summary>Column exists in the table or view.</summary>
        Public Function IsExistTableColumn(ByVal strTable As String, ByVal strColumn As String) As Boolean
            Return ColumnExists(strTable, strColumn)
        End Function

        ''' <summary>
        ''' SQL Server type name (as in the column definitions: varchar, decimal, smalldatetime ...)
        ''' to the lower-case ADO type name (advarchar, adnumeric, addbtimestamp ...).
        ''' </summary>
        Public Function GetDataTypeMsSql2Ado(ByVal strFieldType As String) As String
            Select Case If(strFieldType, "").Trim.ToLowerInvariant
                Case "varchar" : Return "advarchar"
                Case "char" : Return "adchar"
                Case "nvarchar" : Return "advarwchar"
                Case "nchar" : Return "adwchar"
                Case "text" : Return "adlongvarchar"
                Case "ntext" : Return "adlongvarwchar"
                Case "decimal", "numeric" : Return "adnumeric"
                Case "int" : Return "adinteger"
                Case "smallint" : Return "adsmallint"
                Case "tinyint" : Return "adunsignedtinyint"
                Case "bigint" : Return "adbigint"
                Case "bit" : Return "adboolean"
                Case "money", "smallmoney" : Return "adcurrency"
                Case "float" : Return "addouble"
                Case "real" : Return "adsingle"
                Case "datetime", "smalldatetime" : Return "addbtimestamp"
                Case "date" : Return "addate"
                Case "uniqueidentifier" : Return "adguid"
                Case "binary", "timestamp" : Return "adbinary"
                Case "varbinary" : Return "advarbinary"
                Case "image" : Return "adlongvarbinary"
                Case Else : Return "ad" & If(strFieldType, "").Trim.ToLowerInvariant
            End Select
        End Function

        ''' <summary>
        ''' Makes sure a table of the definitions exists. Neither SQL Server nor Jet can create a
        ''' table without a column, so a missing table is created by CreateTableColumnsByDefine with
        ''' its first column; here nothing is run. Returns 0.
        ''' </summary>
        Public Function CreateTableByTableName(ByVal strTable As String) As Integer
            Return 0
        End Function

        ''' <summary>
        ''' Adds the defined column: CREATE TABLE with it when the table is missing, ALTER TABLE ADD
        ''' when only the column is missing. Returns 1 when something was created, else 0.
        ''' </summary>
        Public Function CreateTableColumnsByDefine(ByVal stDef As clsTData.stTableDefine) As Integer
            If String.IsNullOrEmpty(stDef.strTableName) OrElse String.IsNullOrEmpty(stDef.strFieldName) Then Return 0
            Dim strCol As String = "[" & stDef.strFieldName & "] " & GetColumnTypeSql(stDef) & " NULL"
            If Not TableExists(stDef.strTableName) Then
                ExecuteSQL("CREATE TABLE [" & stDef.strTableName & "] (" & strCol & ")")
                Return 1
            ElseIf Not ColumnExists(stDef.strTableName, stDef.strFieldName) Then
                ExecuteSQL("ALTER TABLE [" & stDef.strTableName & "] ADD " & strCol)
                Return 1
            End If
            Return 0
        End Function

        ''' <summary>Length/precision text of a definition, or the fallback when it is empty.</summary>
        Protected Shared Function DefNum(ByVal s As String, ByVal strDefault As String) As String
            Dim i As Integer
            If Integer.TryParse(If(s, "").Trim, i) AndAlso i > 0 Then Return i.ToString(CultureInfo.InvariantCulture)
            Return strDefault
        End Function

#End Region

    End Class

End Namespace
