' Creates three tables when they are missing (SUPPLIER, VVINFO and VVRIGHT) in whichever store the
' class-level dtMe selects. DbType.Byte goes to the local MDB through DataLocalMdb, DbType.Binary
' to DataLocalSql, and DbType.AnsiString to DataRemoteSql. Each function first asks the chosen
' store whether the table exists. Only if it does not, it builds one CREATE TABLE statement in
' sSql(1), executes it and reports a status. No function alters a table that already exists, so
' repeated calls return 1 once the table is present. The two SQL Server variants of each table are
' written out twice and have to be edited together.
Imports PCLASS_B001.pub.clsTTrace
Imports PCLASS_B001.pub.clsPTSz
Imports PCLASS_B001.pub.clsTFileIO
Imports System.Data.SqlClient
Partial Public Class clsTSpxx

#Region "供货商字典表"
    ''' <summary>
    ''' Ensures the SUPPLIER table exists in the store chosen by dtMe. Returns 1 if it was already
    ''' there or exists after creation, and -1 if a SQL Server branch threw. Otherwise it returns
    ''' ExecuteSQL's own value, or 0 when dtMe matches none of the three branches.
    ''' </summary>
    Public Function CreateOrAlterTableSupplier() As Integer
        ' Only element 1 carries the statement; indexes 0 to 5 exist because the array is declared
        ' with upper bound 5.
        Dim sSql(5) As String
        ' Starts at 0, so a dtMe value outside Byte, Binary and AnsiString falls through every
        ' branch and returns 0.
        Dim intRunState As String
        '状态变量

        intRunState = 0

        '本地数据库为MDB时的条件判断
        If dtMe = DbType.Byte Then
            Dim isExistInLocal As Boolean = False
            ' Existence is checked first, so a table created by an earlier run is never recreated
            ' or altered.
            isExistInLocal = DataLocalMdb.IsExistMdbTable("SUPPLIER")
            '如果本地MDB中不存在该表
            If Not isExistInLocal Then
                ' Access-style DDL: plain varchar, datetime and byte column types, with no
                ' brackets around names and no schema prefix.
                sSql(1) = "CREATE TABLE SUPPLIER ( " + vbCrLf

                sSql(1) += "CZID   	varchar(24) NOT NULL," + vbCrLf
                sSql(1) += "CONAME  	varchar(100) NULL, " + vbCrLf
                sSql(1) += "COCODE  	varchar(100) NULL, " + vbCrLf
                sSql(1) += "VVNAME  	varchar(30) NULL, " + vbCrLf
                sSql(1) += "VVID  	varchar(20) NULL, " + vbCrLf
                sSql(1) += "VV_MOBILE  	varchar(50) NULL, " + vbCrLf
                sSql(1) += "COADDR  	varchar(100) NULL, " + vbCrLf
                sSql(1) += "CZY  	varchar(20) NULL, " + vbCrLf
                sSql(1) += "MEMINFO  	varchar(255) NULL, " + vbCrLf
                sSql(1) += "OPTIME  	datetime NULL, " + vbCrLf
                ' The last column has no trailing comma. A new column added after it needs a comma
                ' appended here.
                sSql(1) += "USESTATE  	byte NULL " + vbCrLf
                sSql(1) += ")" + vbCrLf
                ' Not wrapped in Try, unlike the SQL Server branches. Whatever ExecuteSQL returns
                ' or raises passes straight to the caller.
                intRunState = DataLocalMdb.ExecuteSQL(sSql(1))

            Else
                ' An existing table is reported as success without checking that its columns match
                ' this definition.
                intRunState = 1
            End If
            ' The statement text is cleared after use, whichever way the MDB branch went.
            sSql(1) = ""
            sSql(2) = ""
            sSql(3) = ""
            sSql(4) = ""
            sSql(5) = ""

            '本地数据库为MSDE或SqlServer或Oracle时的条件判断
        ElseIf dtMe = DbType.Binary Then


            ' Local SQL Server path. The schema matches the remote branch below column for column.
            If Not DataLocalSql.IsExistTable("SUPPLIER") Then

                ' Names are bracketed and placed in the dbo schema, which also lets the constraint
                ' name hold non-ASCII characters.
                sSql(1) = "CREATE TABLE [dbo].[SUPPLIER] ( " + vbCrLf

                sSql(1) += "[CZID]     	nvarchar(24) NOT NULL," + vbCrLf
                sSql(1) += "[CONAME]   	nvarchar(100) NULL, " + vbCrLf
                sSql(1) += "[COCODE]   	nvarchar(100) NULL, " + vbCrLf
                sSql(1) += "[VVNAME]   	nvarchar(30) NULL, " + vbCrLf
                sSql(1) += "[VVID]     	nvarchar(20) NULL," + vbCrLf
                sSql(1) += "[VV_MOBILE]	nvarchar(50) NULL, " + vbCrLf
                sSql(1) += "[COADDR]   	nvarchar(100) NULL, " + vbCrLf
                sSql(1) += "[CZY]      	nvarchar(20) NULL, " + vbCrLf
                sSql(1) += "[MEMINFO]  	nvarchar(255) NULL, " + vbCrLf
                ' smalldatetime keeps minute precision only, so seconds written to OPTIME are
                ' rounded on this path but kept in the MDB variant.
                sSql(1) += "[OPTIME]   	smalldatetime NULL, " + vbCrLf
                sSql(1) += "[USESTATE] 	tinyint NULL, " + vbCrLf
                ' Only the SQL Server variants make CZID a primary key. The MDB table marks CZID
                ' NOT NULL but has no key, so duplicates are rejected only on SQL Server.
                sSql(1) += "CONSTRAINT [PK_供货商信息] PRIMARY KEY([CZID]) " + vbCrLf
                sSql(1) += ")" + vbCrLf
                Try
                    intRunState = DataLocalSql.ExecuteSQL(sSql(1))
                    ' Re-checking existence replaces whatever count ExecuteSQL reported for the
                    ' DDL with 1. If the table still is not there, ExecuteSQL's value is returned
                    ' unchanged.
                    If DataLocalSql.IsExistTable("SUPPLIER") Then intRunState = 1
                Catch ex As Exception
                    ' Any exception, including one from the re-check, is traced and turned into -1
                    ' instead of propagating.
                    TraceError(ex)
                    intRunState = -1
                End Try

                sSql(1) = ""
                sSql(2) = ""
                sSql(3) = ""
                sSql(4) = ""
                sSql(5) = ""
            Else
                intRunState = 1
            End If

        ElseIf dtMe = DbType.AnsiString Then
            ' Remote store path. It is identical to the local SQL branch except that every call
            ' goes through DataRemoteSql.
            If Not DataRemoteSql.IsExistTable("SUPPLIER") Then

                ' Same DDL text as the local branch, so a column change must be made in both
                ' places.
                sSql(1) = "CREATE TABLE [dbo].[SUPPLIER] ( " + vbCrLf

                sSql(1) += "[CZID]     	nvarchar(24) NOT NULL," + vbCrLf
                sSql(1) += "[CONAME]   	nvarchar(100) NULL, " + vbCrLf
                sSql(1) += "[COCODE]   	nvarchar(100) NULL, " + vbCrLf
                sSql(1) += "[VVNAME]   	nvarchar(30) NULL, " + vbCrLf
                sSql(1) += "[VVID]     	nvarchar(20) NULL," + vbCrLf
                sSql(1) += "[VV_MOBILE]	nvarchar(50) NULL, " + vbCrLf
                sSql(1) += "[COADDR]   	nvarchar(100) NULL, " + vbCrLf
                sSql(1) += "[CZY]      	nvarchar(20) NULL, " + vbCrLf
                sSql(1) += "[MEMINFO]  	nvarchar(255) NULL, " + vbCrLf
                sSql(1) += "[OPTIME]   	smalldatetime NULL, " + vbCrLf
                sSql(1) += "[USESTATE] 	tinyint NULL, " + vbCrLf
                sSql(1) += "CONSTRAINT [PK_供货商信息] PRIMARY KEY([CZID]) " + vbCrLf
                sSql(1) += ")" + vbCrLf
                Try
                    intRunState = DataRemoteSql.ExecuteSQL(sSql(1))
                    If DataRemoteSql.IsExistTable("SUPPLIER") Then intRunState = 1
                Catch ex As Exception
                    TraceError(ex)
                    intRunState = -1
                End Try

                sSql(1) = ""
                sSql(2) = ""
                sSql(3) = ""
                sSql(4) = ""
                sSql(5) = ""
            Else
                intRunState = 1
            End If
        End If
        ' The status is converted to the Integer return type here.
        Return intRunState
    End Function

#End Region


#Region "付款方式字典表"

#End Region

#Region "操作员信息表"

#End Region

#Region "供货商操作员信息表"
    ''' <summary>
    ''' Ensures the VVINFO table exists, with the same branch selection and status values as
    ''' CreateOrAlterTableSupplier.
    ''' </summary>
    Public Function CreateOrAlterTableVVInfo() As Integer
        Dim sSql(5) As String
        Dim intRunState As String
        '状态变量

        intRunState = 0

        '本地数据库为MDB时的条件判断
        If dtMe = DbType.Byte Then
            Dim isExistInLocal As Boolean = False
            ' Checked by table name only; the columns of an existing VVINFO are not compared.
            isExistInLocal = DataLocalMdb.IsExistMdbTable("VVINFO")
            '如果本地MDB中不存在该表
            If Not isExistInLocal Then
                sSql(1) = "CREATE TABLE VVINFO ( " + vbCrLf

                ' In the MDB variant VV_ID is the required column. The SQL Server variants instead
                ' allow a null VV_ID and require CO_NAME.
                sSql(1) += "VV_ID   	decimal(10) NOT NULL," + vbCrLf
                sSql(1) += "VV_GROUP  	varchar(10) NULL, " + vbCrLf
                sSql(1) += "VV_NAME  	varchar(30) NULL, " + vbCrLf
                sSql(1) += "VV_MOBILE  	varchar(20) NULL, " + vbCrLf
                sSql(1) += "VV_TEL  	varchar(20) NULL, " + vbCrLf
                sSql(1) += "VV_MAIL  	varchar(30) NULL, " + vbCrLf
                sSql(1) += "CONT  	varchar(30) NULL, " + vbCrLf
                ' The three IS_ columns are byte in Access and tinyint on SQL Server, both holding
                ' 0 to 255.
                sSql(1) += "IS_STORE  	byte NULL, " + vbCrLf
                sSql(1) += "IS_SUPPLIER  	byte NULL, " + vbCrLf
                sSql(1) += "IS_PRODUCER  	byte NULL, " + vbCrLf

                sSql(1) += "CO_NAME  	varchar(50) NULL, " + vbCrLf
                sSql(1) += "CO_ADDR  	varchar(50) NULL, " + vbCrLf
                sSql(1) += "CO_BUSI  	varchar(100) NULL, " + vbCrLf
                sSql(1) += "CO_DUTY  	varchar(50) NULL, " + vbCrLf
                sSql(1) += "CO_BANK  	varchar(20) NULL, " + vbCrLf
                sSql(1) += "CO_BANKACCOUNT  	varchar(30) NULL, " + vbCrLf
                sSql(1) += "CO_WEB  	varchar(30) NULL, " + vbCrLf
                '共用权限区
                sSql(1) += "CZY varchar (20)   NULL ," + vbCrLf
                ' The last column before the closing parenthesis has no comma.
                sSql(1) += "CRDATE datetime NULL " + vbCrLf
                sSql(1) += ")" + vbCrLf
                ' Runs outside any Try, so a failure here reaches the caller directly.
                intRunState = DataLocalMdb.ExecuteSQL(sSql(1))

            Else
                intRunState = 1
            End If
            sSql(1) = ""
            sSql(2) = ""
            sSql(3) = ""
            sSql(4) = ""
            sSql(5) = ""

            '本地数据库为MSDE或SqlServer或Oracle时的条件判断
        ElseIf dtMe = DbType.Binary Then


            If Not DataLocalSql.IsExistTable("VVINFO") Then

                sSql(1) = "CREATE TABLE [dbo].[VVINFO] ( " + vbCrLf

                ' Nullable here and with no key, so rows without an id are accepted on SQL Server.
                sSql(1) += "[VV_ID]         	decimal(10,0) NULL," + vbCrLf
                sSql(1) += "[VV_GROUP]      	nvarchar(10) NULL, " + vbCrLf
                sSql(1) += "[VV_NAME]       	varchar(30) NULL, " + vbCrLf
                sSql(1) += "[VV_MOBILE]     	varchar(20) NULL, " + vbCrLf
                sSql(1) += "[VV_TEL]        	varchar(20) NULL," + vbCrLf
                sSql(1) += "[VV_MAIL]       	varchar(30) NULL, " + vbCrLf
                sSql(1) += "[CONT]          	varchar(30) NULL, " + vbCrLf
                sSql(1) += "[IS_STORE]      	tinyint NULL, " + vbCrLf
                sSql(1) += "[IS_SUPPLIER]   	tinyint NULL, " + vbCrLf
                sSql(1) += "[IS_PRODUCER]   	tinyint NULL, " + vbCrLf
                ' The only NOT NULL column in the SQL Server schema, so inserts there must supply
                ' CO_NAME.
                sSql(1) += "[CO_NAME]       	nvarchar(50) NOT NULL, " + vbCrLf
                sSql(1) += "[CO_ADDR]       	nvarchar(50) NULL, " + vbCrLf
                sSql(1) += "[CO_BUSI]       	nvarchar(100) NULL, " + vbCrLf
                sSql(1) += "[CO_DUTY]       	nvarchar(50) NULL, " + vbCrLf
                sSql(1) += "[CO_BANK]       	nvarchar(20) NULL, " + vbCrLf
                sSql(1) += "[CO_BANKACCOUNT]	nvarchar(30) NULL, " + vbCrLf
                sSql(1) += "[CO_WEB]        	nvarchar(30) NULL,  " + vbCrLf
                '共用权限区
                sSql(1) += "CZY varchar (20)   NULL ," & vbCrLf
                sSql(1) += "CRDATE datetime NULL " & vbCrLf
                sSql(1) += ")" + vbCrLf
                Try
                    intRunState = DataLocalSql.ExecuteSQL(sSql(1))
                    ' A successful re-check turns the result into 1 regardless of ExecuteSQL's
                    ' return value.
                    If DataLocalSql.IsExistTable("VVINFO") Then intRunState = 1
                Catch ex As Exception
                    ' The error is traced and the caller sees -1.
                    TraceError(ex)
                    intRunState = -1
                End Try

                sSql(1) = ""
                sSql(2) = ""
                sSql(3) = ""
                sSql(4) = ""
                sSql(5) = ""
            Else
                intRunState = 1
            End If

        ElseIf dtMe = DbType.AnsiString Then
            ' The remote branch repeats the local SQL Server schema exactly, against
            ' DataRemoteSql.
            If Not DataRemoteSql.IsExistTable("VVINFO") Then

                ' Keep this text identical to the local SQL Server statement above.
                sSql(1) = "CREATE TABLE [dbo].[VVINFO] ( " + vbCrLf

                sSql(1) += "[VV_ID]         	decimal(10,0) NULL," + vbCrLf
                sSql(1) += "[VV_GROUP]      	nvarchar(10) NULL, " + vbCrLf
                sSql(1) += "[VV_NAME]       	varchar(30) NULL, " + vbCrLf
                sSql(1) += "[VV_MOBILE]     	varchar(20) NULL, " + vbCrLf
                sSql(1) += "[VV_TEL]        	varchar(20) NULL," + vbCrLf
                sSql(1) += "[VV_MAIL]       	varchar(30) NULL, " + vbCrLf
                sSql(1) += "[CONT]          	varchar(30) NULL, " + vbCrLf
                sSql(1) += "[IS_STORE]      	tinyint NULL, " + vbCrLf
                sSql(1) += "[IS_SUPPLIER]   	tinyint NULL, " + vbCrLf
                sSql(1) += "[IS_PRODUCER]   	tinyint NULL, " + vbCrLf
                sSql(1) += "[CO_NAME]       	nvarchar(50) NOT NULL, " + vbCrLf
                sSql(1) += "[CO_ADDR]       	nvarchar(50) NULL, " + vbCrLf
                sSql(1) += "[CO_BUSI]       	nvarchar(100) NULL, " + vbCrLf
                sSql(1) += "[CO_DUTY]       	nvarchar(50) NULL, " + vbCrLf
                sSql(1) += "[CO_BANK]       	nvarchar(20) NULL, " + vbCrLf
                sSql(1) += "[CO_BANKACCOUNT]	nvarchar(30) NULL, " + vbCrLf
                sSql(1) += "[CO_WEB]        	nvarchar(30) NULL , " & vbCrLf
                '共用权限区
                sSql(1) += "CZY varchar (20)   NULL ," & vbCrLf
                sSql(1) += "CRDATE datetime NULL " & vbCrLf
                sSql(1) += ")" + vbCrLf
                Try
                    intRunState = DataRemoteSql.ExecuteSQL(sSql(1))
                    ' Same re-check as the local branch, so 1 means the table is present in the
                    ' remote store.
                    If DataRemoteSql.IsExistTable("VVINFO") Then intRunState = 1
                Catch ex As Exception
                    TraceError(ex)
                    intRunState = -1
                End Try

                sSql(1) = ""
                sSql(2) = ""
                sSql(3) = ""
                sSql(4) = ""
                sSql(5) = ""
            Else
                intRunState = 1
            End If
        End If
        ' Returns 1, -1, ExecuteSQL's value, or 0 when dtMe matches none of the three branches.
        Return intRunState
    End Function
#End Region

#Region "供货商操作员业务权限分配表"
    ''' <summary>
    ''' Ensures the VVRIGHT table exists, with the same branching and status values as the other two
    ''' functions.
    ''' </summary>
    Public Function CreateOrAlterTableVVRight() As Integer
        Dim sSql(5) As String
        Dim intRunState As String
        '状态变量

        intRunState = 0

        '本地数据库为MDB时的条件判断
        If dtMe = DbType.Byte Then
            Dim isExistInLocal As Boolean = False
            ' Existence check on the MDB before any DDL is built.
            isExistInLocal = DataLocalMdb.IsExistMdbTable("VVRIGHT")
            '如果本地MDB中不存在该表
            If Not isExistInLocal Then
                sSql(1) = "CREATE TABLE VVRIGHT ( " + vbCrLf

                ' VV_ID is NOT NULL in every variant of VVRIGHT, but no variant declares a key, so
                ' one VV_ID can appear in several rows.
                sSql(1) += "VV_ID   	decimal(10) NOT NULL," + vbCrLf
                sSql(1) += "VV_NAME  	varchar(30) NULL, " + vbCrLf
                ' RIGHT0 through RIGHT9 are ten separate one-byte columns (0 to 255). Adding an
                ' eleventh means adding a column in all three statements.
                sSql(1) += "RIGHT0  	Byte NULL, " + vbCrLf
                sSql(1) += "RIGHT1  	Byte NULL, " + vbCrLf
                sSql(1) += "RIGHT2  	Byte NULL, " + vbCrLf
                sSql(1) += "RIGHT3  	Byte NULL, " + vbCrLf

                sSql(1) += "RIGHT4  	Byte NULL, " + vbCrLf
                sSql(1) += "RIGHT5  	Byte NULL, " + vbCrLf
                sSql(1) += "RIGHT6  	Byte NULL, " + vbCrLf
                sSql(1) += "RIGHT7  	Byte NULL, " + vbCrLf
                sSql(1) += "RIGHT8  	Byte NULL, " + vbCrLf
                ' The last column has no comma, so a column appended after RIGHT9 needs one added
                ' here.
                sSql(1) += "RIGHT9  	Byte NULL " + vbCrLf
                sSql(1) += ")" + vbCrLf
                ' The status is ExecuteSQL's return value, with no existence re-check on the MDB
                ' path.
                intRunState = DataLocalMdb.ExecuteSQL(sSql(1))

            Else
                intRunState = 1
            End If
            sSql(1) = ""
            sSql(2) = ""
            sSql(3) = ""
            sSql(4) = ""
            sSql(5) = ""

            '本地数据库为MSDE或SqlServer或Oracle时的条件判断
        ElseIf dtMe = DbType.Binary Then


            ' Local SQL Server path, mirroring the remote branch below.
            If Not DataLocalSql.IsExistTable("VVRIGHT") Then

                sSql(1) = "CREATE TABLE [dbo].[VVRIGHT] ( " + vbCrLf

                sSql(1) += "[VV_ID]         	decimal(10,0) NOT NULL," + vbCrLf
                sSql(1) += "[VV_NAME]       	varchar(30) NULL, " + vbCrLf
                ' Access Byte maps to tinyint here, keeping the same 0 to 255 range across stores.
                sSql(1) += "[RIGHT0]      	tinyint NULL, " + vbCrLf
                sSql(1) += "[RIGHT1]      	tinyint NULL, " + vbCrLf
                sSql(1) += "[RIGHT2]      	tinyint NULL, " + vbCrLf
                sSql(1) += "[RIGHT3]      	tinyint NULL, " + vbCrLf
                sSql(1) += "[RIGHT4]      	tinyint NULL, " + vbCrLf
                sSql(1) += "[RIGHT5]      	tinyint NULL, " + vbCrLf
                sSql(1) += "[RIGHT6]      	tinyint NULL, " + vbCrLf
                sSql(1) += "[RIGHT7]      	tinyint NULL, " + vbCrLf
                sSql(1) += "[RIGHT8]      	tinyint NULL, " + vbCrLf
                sSql(1) += "[RIGHT9]      	tinyint NULL " + vbCrLf
                sSql(1) += ")" + vbCrLf
                Try
                    intRunState = DataLocalSql.ExecuteSQL(sSql(1))
                    ' The status becomes 1 when the table now exists, whatever ExecuteSQL
                    ' returned.
                    If DataLocalSql.IsExistTable("VVRIGHT") Then intRunState = 1
                Catch ex As Exception
                    ' The exception is traced, and the status of -1 tells the caller creation
                    ' failed.
                    TraceError(ex)
                    intRunState = -1
                End Try

                sSql(1) = ""
                sSql(2) = ""
                sSql(3) = ""
                sSql(4) = ""
                sSql(5) = ""
            Else
                intRunState = 1
            End If

        ElseIf dtMe = DbType.AnsiString Then
            ' Remote store path, using the same DDL as the local SQL Server branch.
            If Not DataRemoteSql.IsExistTable("VVRIGHT") Then

                sSql(1) = "CREATE TABLE [dbo].[VVRIGHT] ( " + vbCrLf

                sSql(1) += "[VV_ID]         	decimal(10,0) NOT NULL," + vbCrLf
                sSql(1) += "[VV_NAME]       	varchar(30) NULL, " + vbCrLf
                sSql(1) += "[RIGHT0]      	tinyint NULL, " + vbCrLf
                sSql(1) += "[RIGHT1]      	tinyint NULL, " + vbCrLf
                sSql(1) += "[RIGHT2]      	tinyint NULL, " + vbCrLf
                sSql(1) += "[RIGHT3]      	tinyint NULL, " + vbCrLf
                sSql(1) += "[RIGHT4]      	tinyint NULL, " + vbCrLf
                sSql(1) += "[RIGHT5]      	tinyint NULL, " + vbCrLf
                sSql(1) += "[RIGHT6]      	tinyint NULL, " + vbCrLf
                sSql(1) += "[RIGHT7]      	tinyint NULL, " + vbCrLf
                sSql(1) += "[RIGHT8]      	tinyint NULL, " + vbCrLf
                sSql(1) += "[RIGHT9]      	tinyint NULL " + vbCrLf
                sSql(1) += ")" + vbCrLf
                Try
                    intRunState = DataRemoteSql.ExecuteSQL(sSql(1))
                    ' Re-checking the remote store decides the final status.
                    If DataRemoteSql.IsExistTable("VVRIGHT") Then intRunState = 1
                Catch ex As Exception
                    TraceError(ex)
                    intRunState = -1
                End Try

                sSql(1) = ""
                sSql(2) = ""
                sSql(3) = ""
                sSql(4) = ""
                sSql(5) = ""
            Else
                intRunState = 1
            End If
        End If
        ' Returns 1 if VVRIGHT exists, -1 on a traced failure, ExecuteSQL's value otherwise, or 0
        ' when dtMe matches no branch.
        Return intRunState
    End Function
#End Region

End Class
