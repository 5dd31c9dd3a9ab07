Imports System.Data.Common
Imports System.Data.SqlClient

Namespace pub

    ''' <summary>
    ''' SQL Server 数据访问 over System.Data.SqlClient: the local (DataLocalSql) and the network
    ''' (DataRemoteSql) database of libSpxx, the DataMe of clsTLog and clsTUsers, the connection test
    ''' of frmDBSetup. Connect by parts or by a connection string; cnnData is the connection.
    ''' </summary>
    Public Class clsTSql
        Inherits clsTDbBase

        ''' <summary>
        ''' Set by either ConnToSQLServer overload and handed back as is by GetConnection, so it is
        ''' Nothing until one of them runs.
        ''' </summary>
        Public cnnData As SqlConnection

        Public Sub New()
        End Sub

        ''' <summary>Builds the connection from server, database, user and password.</summary>
        Public Sub ConnToSQLServer(ByVal strServer As String, ByVal strDatabase As String, ByVal strUser As String, ByVal strPassword As String)
            ' SqlConnectionStringBuilder quotes each value as needed and uses SQL Server
            ' authentication with the given user and password. The connection is built here but
            ' not opened.
            Dim b As New SqlConnectionStringBuilder
            b.DataSource = strServer
            b.InitialCatalog = strDatabase
            b.UserID = strUser
            b.Password = strPassword
            cnnData = New SqlConnection(b.ConnectionString)
        End Sub

        ''' <summary>Builds the connection from a connection string.</summary>
        Public Sub ConnToSQLServer(ByVal strConnectionString As String)
            cnnData = New SqlConnection(strConnectionString)
        End Sub

        ''' <summary>User table of that name exists (INFORMATION_SCHEMA.TABLES).</summary>
        Public Function IsExistTable(ByVal strTable As String) As Boolean
            ' Views do not count, since TableExists accepts only TABLE_TYPE 'BASE TABLE'.
            Return TableExists(strTable)
        End Function

        Protected Overrides Function GetConnection() As DbConnection
            Return cnnData
        End Function

        Protected Overrides Function NewAdapter(ByVal cmd As DbCommand) As DbDataAdapter
            Return New SqlDataAdapter(CType(cmd, SqlCommand))
        End Function

        Protected Overrides Function ParamMarker(ByVal i As Integer) As String
            Return "@p" & i
        End Function

        Protected Overrides Function TableExists(ByVal strTable As String) As Boolean
            ' The name is bound as a parameter and matched in any schema. A null or DBNull count
            ' reads as not found.
            Dim o As Object = GetScalarWithParams("select count(*) from INFORMATION_SCHEMA.TABLES where TABLE_NAME=@p0 and TABLE_TYPE='BASE TABLE'", New Object() {strTable})
            Return o IsNot Nothing AndAlso Not IsDBNull(o) AndAlso CInt(o) > 0
        End Function

        Protected Overrides Function ColumnExists(ByVal strTable As String, ByVal strColumn As String) As Boolean
            ' INFORMATION_SCHEMA.COLUMNS also lists view columns, so this is true for a column of
            ' a view as well.
            Dim o As Object = GetScalarWithParams("select count(*) from INFORMATION_SCHEMA.COLUMNS where TABLE_NAME=@p0 and COLUMN_NAME=@p1", New Object() {strTable, strColumn})
            Return o IsNot Nothing AndAlso Not IsDBNull(o) AndAlso CInt(o) > 0
        End Function

        ''' <summary>SQL Server column type of a definition (ADO type name back to T-SQL).</summary>
        Protected Overrides Function GetColumnTypeSql(ByVal stDef As clsTData.stTableDefine) As String
            ' Matching is on the lowercased name, with Nothing read as empty. Sized types take
            ' their length, precision or scale through DefNum with the default shown, e.g.
            ' adnumeric builds decimal from strTypePrec and strTypeScale with 18 and 0. Any
            ' unknown name falls back to varchar.
            Select Case If(stDef.strTypeName, "").ToLowerInvariant
                Case "advarchar" : Return "varchar(" & DefNum(stDef.strTypeLen, "50") & ")"
                Case "adchar" : Return "char(" & DefNum(stDef.strTypeLen, "10") & ")"
                Case "advarwchar" : Return "nvarchar(" & DefNum(stDef.strTypeLen, "50") & ")"
                Case "adwchar" : Return "nchar(" & DefNum(stDef.strTypeLen, "10") & ")"
                Case "adlongvarchar" : Return "text"
                Case "adlongvarwchar" : Return "ntext"
                Case "adnumeric", "addecimal" : Return "decimal(" & DefNum(stDef.strTypePrec, "18") & ", " & DefNum(stDef.strTypeScale, "0") & ")"
                Case "adinteger" : Return "int"
                Case "adsmallint" : Return "smallint"
                Case "adunsignedtinyint", "adtinyint" : Return "tinyint"
                Case "adbigint" : Return "bigint"
                Case "adboolean" : Return "bit"
                Case "adcurrency" : Return "money"
                Case "addouble" : Return "float"
                Case "adsingle" : Return "real"
                Case "addbtimestamp", "addate" : Return "datetime"
                Case "adguid" : Return "uniqueidentifier"
                Case "adbinary" : Return "binary(" & DefNum(stDef.strTypeLen, "8") & ")"
                Case "advarbinary" : Return "varbinary(" & DefNum(stDef.strTypeLen, "50") & ")"
                Case "adlongvarbinary" : Return "image"
                Case Else : Return "varchar(" & DefNum(stDef.strTypeLen, "50") & ")"
            End Select
        End Function

    End Class

End Namespace
