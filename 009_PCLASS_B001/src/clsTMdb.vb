Imports System.Data.Common
Imports System.Data.OleDb
Imports System.Text.RegularExpressions

Namespace pub

    ''' <summary>
    ''' Access 数据访问 over OleDb/Jet: the local file ydsale.mdb of libSpxx (DataLocalMdb). T-SQL
    ''' written for SQL Server is turned into Jet SQL by GetSqlBySql2Access before it runs here (the
    ''' callers do that). Jet has no provider on Linux, so this class cannot run under Mono.
    ''' </summary>
    Public Class clsTMdb
        Inherits clsTDbBase

        Public cnnData As OleDbConnection

        Public Sub New()
        End Sub

        ''' <summary>Builds the connection to an .mdb file (with its database password, may be "").</summary>
        Public Sub ConnToAccess(ByVal strMdbFile As String, ByVal strPassword As String)
            Dim b As New OleDbConnectionStringBuilder
            b.Provider = "Microsoft.Jet.OLEDB.4.0"
            b.DataSource = strMdbFile
            If Not String.IsNullOrEmpty(strPassword) Then b("Jet OLEDB:Database Password") = strPassword
            cnnData = New OleDbConnection(b.ConnectionString)
        End Sub

        ''' <summary>Builds the connection from an OleDb connection string.</summary>
        Public Sub ConnToAccess(ByVal strConnectionString As String)
            cnnData = New OleDbConnection(strConnectionString)
        End Sub

        ''' <summary>Table of that name exists in the .mdb.</summary>
        Public Function IsExistMdbTable(ByVal strTable As String) As Boolean
            Return TableExists(strTable)
        End Function

        ''' <summary>Query (view) of that name exists in the .mdb.</summary>
        Public Function IsExistMdbView(ByVal strView As String) As Boolean
            Return GetSchema(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, strView, "VIEW"}).Rows.Count > 0
        End Function

        ''' <summary>
        ''' One row per column of every user table: table, column, ADO type name (lower case), length,
        ''' precision, scale, in the order GetLocalMyColumnsNotCreate reads them.
        ''' </summary>
        Public Function GetTableColumnAdoDefine() As DataSet
            Dim ds As New DataSet
            Dim t As DataTable = ds.Tables.Add("mycolumns")
            t.Columns.Add("tblname", GetType(String))
            t.Columns.Add("colname", GetType(String))
            t.Columns.Add("typename", GetType(String))
            t.Columns.Add("typelen", GetType(String))
            t.Columns.Add("typeprec", GetType(String))
            t.Columns.Add("typescale", GetType(String))
            Dim tables As New List(Of String)
            For Each r As DataRow In GetSchema(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"}).Rows
                tables.Add(CStr(r("TABLE_NAME")))
            Next
            For Each r As DataRow In GetSchema(OleDbSchemaGuid.Columns, New Object() {Nothing, Nothing, Nothing, Nothing}).Rows
                If Not tables.Contains(CStr(r("TABLE_NAME"))) Then Continue For
                Dim strType As String = "ad" & [Enum].GetName(GetType(OleDbType), CInt(r("DATA_TYPE"))).ToLowerInvariant
                t.Rows.Add(r("TABLE_NAME"), r("COLUMN_NAME"), strType, NumText(r("CHARACTER_MAXIMUM_LENGTH")), NumText(r("NUMERIC_PRECISION")), NumText(r("NUMERIC_SCALE")))
            Next
            Return ds
        End Function

        Private Shared Function NumText(ByVal o As Object) As Object
            If o Is Nothing OrElse IsDBNull(o) Then Return DBNull.Value
            Return o.ToString()
        End Function

        ''' <summary>
        ''' T-SQL to Jet SQL: getdate() becomes Now(); dbo./[dbo]. prefixes, COLLATE clauses, ON
        ''' [PRIMARY]/TEXTIMAGE_ON, NOT FOR REPLICATION, CLUSTERED and WITH (...) index options go;
        ''' N'...' becomes '...'; isnull(a,b) becomes IIf(IsNull(a),b,a); substring( becomes Mid(;
        ''' SQL Server column types become Jet types (nvarchar/nchar -> varchar/char, ntext/text ->
        ''' memo, smalldatetime -> datetime, money/smallmoney -> currency, tinyint -> byte,
        ''' uniqueidentifier -> guid, identity(1,1) -> counter).
        ''' </summary>
        Public Function GetSqlBySql2Access(ByVal strSql As String) As String
            If String.IsNullOrEmpty(strSql) Then Return strSql
            Dim s As String = strSql
            Dim o As RegexOptions = RegexOptions.IgnoreCase
            s = Regex.Replace(s, "\bgetdate\s*\(\s*\)", "Now()", o)
            s = Regex.Replace(s, "\[dbo\]\.|\bdbo\.", "", o)
            s = Regex.Replace(s, "\s+COLLATE\s+[A-Za-z0-9_]+", "", o)
            s = Regex.Replace(s, "\s+TEXTIMAGE_ON\s+\[?PRIMARY\]?", "", o)
            s = Regex.Replace(s, "\s+ON\s+\[PRIMARY\]", "", o)
            s = Regex.Replace(s, "\s+NOT\s+FOR\s+REPLICATION", "", o)
            s = Regex.Replace(s, "\bNONCLUSTERED\b|\bCLUSTERED\b", "", o)
            s = Regex.Replace(s, "\)\s*WITH\s*\([^()]*\)", ")", o)
            s = Regex.Replace(s, "\bN'", "'", o)
            s = Regex.Replace(s, "\bisnull\s*\(\s*([^(),]+?)\s*,\s*([^(),]+?)\s*\)", "IIf(IsNull($1),$2,$1)", o)
            s = Regex.Replace(s, "\bsubstring\s*\(", "Mid(", o)
            s = Regex.Replace(s, "\bidentity\s*\(\s*\d+\s*,\s*\d+\s*\)", "counter", o)
            s = Regex.Replace(s, "\bnvarchar\b", "varchar", o)
            s = Regex.Replace(s, "\bnchar\b", "char", o)
            s = Regex.Replace(s, "\bntext\b|\btext\b(?=\s*(NULL|NOT|,|\)))", "memo", o)
            s = Regex.Replace(s, "\bsmalldatetime\b", "datetime", o)
            s = Regex.Replace(s, "\bsmallmoney\b|\bmoney\b", "currency", o)
            s = Regex.Replace(s, "\btinyint\b", "byte", o)
            s = Regex.Replace(s, "\buniqueidentifier\b", "guid", o)
            Return s
        End Function

        Protected Overrides Function GetConnection() As DbConnection
            Return cnnData
        End Function

        Protected Overrides Function NewAdapter(ByVal cmd As DbCommand) As DbDataAdapter
            Return New OleDbDataAdapter(CType(cmd, OleDbCommand))
        End Function

        Protected Overrides Function ParamMarker(ByVal i As Integer) As String
            Return "?"
        End Function

        Protected Overrides Function TableExists(ByVal strTable As String) As Boolean
            Return GetSchema(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, strTable, "TABLE"}).Rows.Count > 0
        End Function

        Protected Overrides Function ColumnExists(ByVal strTable As String, ByVal strColumn As String) As Boolean
            Return GetSchema(OleDbSchemaGuid.Columns, New Object() {Nothing, Nothing, strTable, strColumn}).Rows.Count > 0
        End Function

        Private Function GetSchema(ByVal g As Guid, ByVal restrictions() As Object) As DataTable
            If cnnData Is Nothing Then Throw New InvalidOperationException("数据库未连接")
            Dim bOpened As Boolean = (cnnData.State <> ConnectionState.Open)
            Try
                If bOpened Then cnnData.Open()
                Return cnnData.GetOleDbSchemaTable(g, restrictions)
            Finally
                If bOpened Then cnnData.Close()
            End Try
        End Function

        ''' <summary>Jet column type of a definition (ADO type name).</summary>
        Protected Overrides Function GetColumnTypeSql(ByVal stDef As clsTData.stTableDefine) As String
            Select Case If(stDef.strTypeName, "").ToLowerInvariant
                Case "advarchar", "advarwchar", "adchar", "adwchar" : Return "varchar(" & DefNum(stDef.strTypeLen, "50") & ")"
                Case "adlongvarchar", "adlongvarwchar" : Return "memo"
                Case "adnumeric", "addecimal" : Return "decimal(" & DefNum(stDef.strTypePrec, "18") & ", " & DefNum(stDef.strTypeScale, "0") & ")"
                Case "adinteger" : Return "integer"
                Case "adsmallint" : Return "smallint"
                Case "adunsignedtinyint", "adtinyint" : Return "byte"
                Case "adbigint" : Return "decimal(19, 0)"
                Case "adboolean" : Return "bit"
                Case "adcurrency" : Return "currency"
                Case "addouble" : Return "double"
                Case "adsingle" : Return "single"
                Case "addbtimestamp", "addate" : Return "datetime"
                Case "adguid" : Return "guid"
                Case "adbinary", "advarbinary" : Return "binary(" & DefNum(stDef.strTypeLen, "50") & ")"
                Case "adlongvarbinary" : Return "image"
                Case Else : Return "varchar(" & DefNum(stDef.strTypeLen, "50") & ")"
            End Select
        End Function

    End Class

End Namespace
