' Creates the tables HYXX, HYJF, CNCITY, DICT_BUSI and DICT_SPLB on the back end that dtMe
' selects. The choices are an Access file through DataLocalMdb, a local SQL Server through
' DataLocalSql, or a remote SQL Server through DataRemoteSql. The four methods that build their
' own scripts first ask the back end whether the table exists and run CREATE TABLE only when it
' does not, so repeated calls leave an existing table alone. Results are kept in a String and
' converted with CInt at the end, so those methods return 0 when dtMe matches none of the three
' cases. On the SQL Server paths, success is decided by a second existence check rather than by
' the script's own return value.
Imports PCLASS_B001.pub

Partial Public Class clsTSpxx

#Region "建表模块"

    ''' <summary>
    ''' Creates the member table HYXX when missing. On Access it returns 1 if the table already
    ''' exists, else the ExecuteSQL result. On both SQL Server paths it returns 1 if the table
    ''' already exists or exists after creation, else the ExecuteSQL result. There is no Try
    ''' here, so exceptions from the data classes reach the caller.
    ''' </summary>
    Public Function CreateOrAlterTableHyxx() As Integer
        Dim isExist As Boolean
        Dim strSql(5) As String
        ' ret is a String started from 0, so with no matching case CInt turns it back into 0;
        ' whatever ExecuteSQL returns and is stored here must also be convertible by CInt, or the
        ' final conversion throws.
        Dim ret As String = 0
        ' dtMe picks the back end: DbType.Byte is the Access path, DbType.Binary the local SQL
        ' Server path and DbType.AnsiString the remote SQL Server path; these enum members serve
        ' only as tags here.
        Select Case dtMe
            Case DbType.Byte
                isExist = False
                isExist = DataLocalMdb.IsExistMdbTable("HYXX")
                If isExist = False Then
                    strSql(1) = "CREATE TABLE HYXX ( " & vbCrLf
                    ' On Access the primary key is declared inline on CZID, whereas both SQL
                    ' Server paths create the table first and add the key afterwards as the named
                    ' constraint PK_HYXX.
                    strSql(1) += "CZID varchar (24)  primary key NOT NULL ," & vbCrLf
                    strSql(1) += "ID varchar (50)   NOT NULL ," & vbCrLf
                    strSql(1) += "NAME varchar (50)   NULL ," & vbCrLf
                    strSql(1) += "CARDTYPE varchar (10)   NULL ," & vbCrLf
                    strSql(1) += "GRADE smallint NULL ," & vbCrLf
                    ' Access uses CURRENCY and datetime where the SQL Server scripts use money and
                    ' smalldatetime; smalldatetime has a narrower range and only minute precision,
                    ' so keep the two definitions in step when changing a column.
                    strSql(1) += "SCORE CURRENCY NULL ," & vbCrLf
                    strSql(1) += "MOBILE varchar (100)   NULL ," & vbCrLf
                    strSql(1) += "IDCARD varchar (18)   NULL ," & vbCrLf
                    strSql(1) += "ADDR varchar (100)   NULL ," & vbCrLf
                    strSql(1) += "STARTDATE datetime NULL ," & vbCrLf
                    strSql(1) += "ENDDATE datetime NULL ," & vbCrLf
                    strSql(1) += "USEDSCORE CURRENCY NULL ," & vbCrLf
                    strSql(1) += "USEDCOUNT smallint NULL ," & vbCrLf
                    strSql(1) += "MEMOINFO varchar (100)   NULL ," & vbCrLf
                    strSql(1) += "CZY varchar (20)   NULL ," & vbCrLf
                    strSql(1) += "USESTATE bit NULL " & vbCrLf
                    strSql(1) += ")" & vbCrLf
                    ' The Access path returns the ExecuteSQL result unchanged, with no second
                    ' existence check.
                    ret = DataLocalMdb.ExecuteSQL(strSql(1))
                Else
                    ret = 1
                End If
                strSql(3) = ""
                strSql(4) = ""
                strSql(5) = ""
            Case DbType.Binary
                Dim flag As Boolean
                flag = DataLocalSql.IsExistTable("HYXX")
                If flag = False Then
                    strSql(1) = "CREATE TABLE [dbo].[HYXX] ( " & vbCrLf
                    ' Chinese_PRC_CI_AS makes comparisons on these nvarchar columns
                    ' case-insensitive and accent-sensitive, so IDs differing only in letter case
                    ' count as equal in lookups.
                    strSql(1) += "[CZID] [nvarchar] (24) COLLATE Chinese_PRC_CI_AS NOT NULL ," & vbCrLf
                    strSql(1) += "[ID] [nvarchar] (50) COLLATE Chinese_PRC_CI_AS NOT NULL ," & vbCrLf
                    strSql(1) += "[NAME] [nvarchar] (50) COLLATE Chinese_PRC_CI_AS NULL ," & vbCrLf
                    strSql(1) += "[CARDTYPE] [nvarchar] (10) COLLATE Chinese_PRC_CI_AS NULL ," & vbCrLf
                    strSql(1) += "[GRADE] [smallint] NULL ," & vbCrLf
                    strSql(1) += "[SCORE] [money] NULL ," & vbCrLf
                    strSql(1) += "[MOBILE] [nvarchar] (100) COLLATE Chinese_PRC_CI_AS NULL ," & vbCrLf
                    strSql(1) += "[IDCARD] [nvarchar] (18) COLLATE Chinese_PRC_CI_AS NULL ," & vbCrLf
                    strSql(1) += "[ADDR] [nvarchar] (100) COLLATE Chinese_PRC_CI_AS NULL ," & vbCrLf
                    strSql(1) += "[STARTDATE] [smalldatetime] NULL ," & vbCrLf
                    strSql(1) += "[ENDDATE] [smalldatetime] NULL ," & vbCrLf
                    strSql(1) += "[USEDSCORE] [money] NULL ," & vbCrLf
                    strSql(1) += "[USEDCOUNT] [smallint] NULL ," & vbCrLf
                    strSql(1) += "[MEMOINFO] [nvarchar] (100) COLLATE Chinese_PRC_CI_AS NULL ," & vbCrLf
                    strSql(1) += "[CZY] [nvarchar] (20) COLLATE Chinese_PRC_CI_AS NULL ," & vbCrLf
                    strSql(1) += "[USESTATE] [bit] NULL " & vbCrLf
                    strSql(1) += ") ON [PRIMARY]" & vbCrLf
                    ' ret holds the CREATE result only until the existence check below, which
                    ' replaces it with 1 if the table is found.
                    ret = DataLocalSql.ExecuteSQL(strSql(1))
                    '创建主键
                    strSql(2) = "ALTER TABLE [dbo].[HYXX] ADD CONSTRAINT [PK_HYXX] PRIMARY KEY  CLUSTERED ([CZID])  ON [PRIMARY]  "
                    ' The result of adding the constraint is not kept; ret depends only on whether
                    ' the table exists afterwards, so a table that lacks PK_HYXX still yields 1.
                    DataLocalSql.ExecuteSQL(strSql(2))
                    ' Example: CREATE runs and the table now exists, so the method returns 1
                    ' whatever ExecuteSQL returned; if the table is still missing, the CREATE
                    ' result is returned instead.
                    flag = DataLocalSql.IsExistTable("HYXX")
                    If flag = True Then
                        ret = 1
                    End If
                Else
                    ret = -1
                End If
                strSql(3) = ""
                strSql(4) = ""
                strSql(5) = ""
            Case DbType.AnsiString
                ' The remote path repeats the local SQL Server script and steps against
                ' DataRemoteSql; a remote table that already exists yields 1.
                If DataRemoteSql.IsExistTable("HYXX") = False Then
                    strSql(1) = "CREATE TABLE [dbo].[HYXX] ( " & vbCrLf
                    strSql(1) += "[CZID] [nvarchar] (24) COLLATE Chinese_PRC_CI_AS NOT NULL ," & vbCrLf
                    strSql(1) += "[ID] [nvarchar] (50) COLLATE Chinese_PRC_CI_AS NOT NULL ," & vbCrLf
                    strSql(1) += "[NAME] [nvarchar] (50) COLLATE Chinese_PRC_CI_AS NULL ," & vbCrLf
                    strSql(1) += "[CARDTYPE] [nvarchar] (10) COLLATE Chinese_PRC_CI_AS NULL ," & vbCrLf
                    strSql(1) += "[GRADE] [smallint] NULL ," & vbCrLf
                    strSql(1) += "[SCORE] [money] NULL ," & vbCrLf
                    strSql(1) += "[MOBILE] [nvarchar] (100) COLLATE Chinese_PRC_CI_AS NULL ," & vbCrLf
                    strSql(1) += "[IDCARD] [nvarchar] (18) COLLATE Chinese_PRC_CI_AS NULL ," & vbCrLf
                    strSql(1) += "[ADDR] [nvarchar] (100) COLLATE Chinese_PRC_CI_AS NULL ," & vbCrLf
                    strSql(1) += "[STARTDATE] [smalldatetime] NULL ," & vbCrLf
                    strSql(1) += "[ENDDATE] [smalldatetime] NULL ," & vbCrLf
                    strSql(1) += "[USEDSCORE] [money] NULL ," & vbCrLf
                    strSql(1) += "[USEDCOUNT] [smallint] NULL ," & vbCrLf
                    strSql(1) += "[MEMOINFO] [nvarchar] (100) COLLATE Chinese_PRC_CI_AS NULL ," & vbCrLf
                    strSql(1) += "[CZY] [nvarchar] (20) COLLATE Chinese_PRC_CI_AS NULL ," & vbCrLf
                    strSql(1) += "[USESTATE] [bit] NULL " & vbCrLf
                    strSql(1) += ") ON [PRIMARY]" & vbCrLf
                    ret = DataRemoteSql.ExecuteSQL(strSql(1))
                    '创建主键
                    strSql(2) = "ALTER TABLE [dbo].[HYXX] ADD CONSTRAINT [PK_HYXX] PRIMARY KEY  CLUSTERED ([CZID])  ON [PRIMARY]  "
                    ' As on the local path, only the following existence check affects ret; the
                    ' constraint's own outcome is not kept.
                    DataRemoteSql.ExecuteSQL(strSql(2))
                    If DataRemoteSql.IsExistTable("HYXX") = True Then
                        ret = 1
                    End If
                Else
                    ret = 1
                End If
                strSql(3) = ""
                strSql(4) = ""
                strSql(5) = ""
        End Select
        Return CInt(ret)
    End Function


    ''' <summary>
    ''' HYJF is not built inline: the table name and the resource tblMemberScore are passed to
    ''' CreateTable, and its result is returned unchanged.
    ''' </summary>
    Public Function CreateOrAlterTableHyJf() As Integer
        Return CreateTable("HYJF", My.Resources.tblMemberScore)
    End Function
    ''' <summary>
    ''' Follows the same existence-then-create pattern as CreateOrAlterTableHyxx for CNCITY. An
    ''' existing table yields 1 on all three paths. Both SQL Server paths catch exceptions, log them
    ''' through clsTTrace.TraceError and return -1, while the Access path has no Try, so its
    ''' exceptions reach the caller.
    ''' </summary>
    Public Function CreateOrAlterTableCnCity() As Integer
        Dim isExist As Boolean
        Dim strSql(5) As String
        Dim ret As String = 0
        Select Case dtMe
            Case DbType.Byte
                isExist = False
                isExist = DataLocalMdb.IsExistMdbTable("CNCITY")
                If isExist = False Then
                    strSql(1) = "CREATE TABLE CNCITY ( " & vbCrLf
                    ' The vbTab and padding only lay out the script text; no primary key or unique
                    ' constraint is declared on any path, so duplicate NumberId values are
                    ' accepted.
                    strSql(1) += "NumberId   " & vbTab & "varchar(12) NOT NULL," & vbCrLf
                    strSql(1) += "City  " & vbTab & "varchar(15) NULL " & vbCrLf
                    strSql(1) += ")" & vbCrLf
                    ' No existence re-check follows on Access, so the ExecuteSQL result is what
                    ' the caller receives.
                    ret = DataLocalMdb.ExecuteSQL(strSql(1))
                Else
                    ret = 1
                End If
                strSql(1) = ""
                strSql(2) = ""
                strSql(3) = ""
                strSql(4) = ""
                strSql(5) = ""
            Case DbType.Binary
                Dim flag As Boolean
                flag = DataLocalSql.IsExistTable("CNCITY")
                If flag = False Then
                    strSql(1) = "CREATE TABLE [dbo].[CNCITY] ( " & vbCrLf
                    strSql(1) += "[NumberId]   " & vbTab & "varchar(12) NOT NULL," & vbCrLf
                    strSql(1) += "[City]    " & vbTab & "varchar(15) NULL" & vbCrLf
                    strSql(1) += ")" & vbCrLf
                    Try
                        ' A failing CREATE is caught below and becomes -1 instead of an exception;
                        ' if CREATE returns but the table is still not found, the raw ExecuteSQL
                        ' result is returned.
                        ret = DataLocalSql.ExecuteSQL(strSql(1))
                        flag = DataLocalSql.IsExistTable("CNCITY")
                        If flag = True Then
                            ret = 1
                        End If
                    Catch ex As Exception
                        clsTTrace.TraceError(ex)
                        ret = -1
                    End Try
                    strSql(1) = ""
                    strSql(2) = ""
                    strSql(3) = ""
                    strSql(4) = ""
                    strSql(5) = ""
                Else
                    ret = 1
                End If
            Case DbType.AnsiString
                ' Mirrors the local SQL Server branch against DataRemoteSql, with the same logging
                ' and -1 on exception.
                If DataRemoteSql.IsExistTable("CNCITY") = False Then
                    strSql(1) = "CREATE TABLE [dbo].[CNCITY] ( " & vbCrLf
                    strSql(1) += "[NumberId]   " & vbTab & "varchar(12) NOT NULL," & vbCrLf
                    strSql(1) += "[City]    " & vbTab & "varchar(15) NULL" & vbCrLf
                    strSql(1) += ")" & vbCrLf
                    Try
                        ret = DataRemoteSql.ExecuteSQL(strSql(1))
                        ' Example: CREATE succeeds and IsExistTable finds CNCITY, so ret becomes 1
                        ' and the method returns 1.
                        If DataRemoteSql.IsExistTable("CNCITY") = True Then
                            ret = 1
                        End If
                    Catch ex As Exception
                        clsTTrace.TraceError(ex)
                        ret = -1
                    End Try
                    strSql(1) = ""
                    strSql(2) = ""
                    strSql(3) = ""
                    strSql(4) = ""
                    strSql(5) = ""
                Else
                    ret = 1
                End If
        End Select
        Return CInt(ret)
    End Function
    ''' <summary>
    ''' Has the same shape as CreateOrAlterTableCnCity, applied to DICT_BUSI. An existing table
    ''' gives 1 on every path, SQL Server failures are logged and give -1, and Access exceptions
    ''' propagate to the caller.
    ''' </summary>
    Public Function CreateOrAlterTableDictBusi() As Integer
        Dim isExist As Boolean
        Dim strSql(5) As String
        Dim ret As String = 0
        Select Case dtMe
            Case DbType.Byte
                isExist = False
                isExist = DataLocalMdb.IsExistMdbTable("DICT_BUSI")
                If isExist = False Then
                    strSql(1) = "CREATE TABLE DICT_BUSI ( " & vbCrLf
                    ' BusiId is capped at 12 characters and BusiName at 15 on every back end, and
                    ' there is no key, so repeated BusiId values are not rejected by the table.
                    strSql(1) += "BusiId   " & vbTab & "varchar(12) NOT NULL," & vbCrLf
                    strSql(1) += "BusiName  " & vbTab & "varchar(15) NULL " & vbCrLf
                    strSql(1) += ")" & vbCrLf
                    ' As with CNCITY, the Access branch returns whatever ExecuteSQL returns,
                    ' without confirming the table now exists.
                    ret = DataLocalMdb.ExecuteSQL(strSql(1))
                Else
                    ret = 1
                End If
                strSql(1) = ""
                strSql(2) = ""
                strSql(3) = ""
                strSql(4) = ""
                strSql(5) = ""
            Case DbType.Binary
                Dim flag As Boolean
                flag = DataLocalSql.IsExistTable("DICT_BUSI")
                If flag = False Then
                    strSql(1) = "CREATE TABLE [dbo].[DICT_BUSI] ( " & vbCrLf
                    strSql(1) += "[BusiId]   " & vbTab & "varchar(12) NOT NULL," & vbCrLf
                    strSql(1) += "[BusiName]    " & vbTab & "varchar(15) NULL" & vbCrLf
                    strSql(1) += ")" & vbCrLf
                    Try
                        ' If this line throws, the catch below logs the error and sets -1;
                        ' otherwise the re-check decides whether 1 replaces the raw result.
                        ret = DataLocalSql.ExecuteSQL(strSql(1))
                        flag = DataLocalSql.IsExistTable("DICT_BUSI")
                        If flag = True Then
                            ret = 1
                        End If
                    Catch ex As Exception
                        clsTTrace.TraceError(ex)
                        ret = -1
                    End Try
                    strSql(1) = ""
                    strSql(2) = ""
                    strSql(3) = ""
                    strSql(4) = ""
                    strSql(5) = ""
                Else
                    ret = 1
                End If
            Case DbType.AnsiString
                If DataRemoteSql.IsExistTable("DICT_BUSI") = False Then
                    strSql(1) = "CREATE TABLE [dbo].[DICT_BUSI] ( " & vbCrLf
                    strSql(1) += "[BusiId]   " & vbTab & "varchar(12) NOT NULL," & vbCrLf
                    strSql(1) += "[BusiName]    " & vbTab & "varchar(15) NULL" & vbCrLf
                    strSql(1) += ")" & vbCrLf
                    Try
                        ' The remote branch uses the same success rule: table found after CREATE
                        ' gives 1, exception gives -1.
                        ret = DataRemoteSql.ExecuteSQL(strSql(1))
                        If DataRemoteSql.IsExistTable("DICT_BUSI") = True Then
                            ret = 1
                        End If
                    Catch ex As Exception
                        clsTTrace.TraceError(ex)
                        ret = -1
                    End Try
                    strSql(1) = ""
                    strSql(2) = ""
                    strSql(3) = ""
                    strSql(4) = ""
                    strSql(5) = ""
                Else
                    ret = 1
                End If
        End Select
        Return CInt(ret)
    End Function
    ''' <summary>
    ''' Creates DICT_SPLB with the same existence check, exception handling and return values as
    ''' CreateOrAlterTableDictBusi. The id column's type differs between Access and SQL Server.
    ''' </summary>
    Public Function CreateOrAlterTableDictSplb() As Integer
        Dim isExist As Boolean
        Dim strSql(5) As String
        Dim ret As String = 0
        Select Case dtMe
            Case DbType.Byte
                isExist = False
                isExist = DataLocalMdb.IsExistMdbTable("DICT_SPLB")
                If isExist = False Then
                    strSql(1) = "CREATE TABLE DICT_SPLB ( " & vbCrLf
                    ' SPLBID is int on Access but smallint on both SQL Server paths, so an id
                    ' above 32767 fits only in the Access table; keep values within smallint range
                    ' if data moves between back ends.
                    strSql(1) += "SPLBID   " & vbTab & "int NOT NULL," & vbCrLf
                    ' SPLB allows at most 6 characters on every back end.
                    strSql(1) += "SPLB  " & vbTab & "varchar(6) NULL " & vbCrLf
                    strSql(1) += ")" & vbCrLf
                    ret = DataLocalMdb.ExecuteSQL(strSql(1))
                Else
                    ret = 1
                End If
                strSql(1) = ""
                strSql(2) = ""
                strSql(3) = ""
                strSql(4) = ""
                strSql(5) = ""
            Case DbType.Binary
                Dim flag As Boolean
                flag = DataLocalSql.IsExistTable("DICT_SPLB")
                If flag = False Then
                    strSql(1) = "CREATE TABLE [dbo].[DICT_SPLB] ( " & vbCrLf
                    strSql(1) += "[SPLBID]" & vbTab & "smallint NOT NULL," & vbCrLf
                    strSql(1) += "[SPLB]  " & vbTab & "varchar(6) NULL " & vbCrLf
                    strSql(1) += ")" & vbCrLf
                    Try
                        ' As in the other dictionary tables, a thrown exception turns into -1 and
                        ' a confirmed table into 1.
                        ret = DataLocalSql.ExecuteSQL(strSql(1))
                        flag = DataLocalSql.IsExistTable("DICT_SPLB")
                        If flag = True Then
                            ret = 1
                        End If
                    Catch ex As Exception
                        clsTTrace.TraceError(ex)
                        ret = -1
                    End Try
                    strSql(1) = ""
                    strSql(2) = ""
                    strSql(3) = ""
                    strSql(4) = ""
                    strSql(5) = ""
                Else
                    ret = 1
                End If
            Case DbType.AnsiString
                If DataRemoteSql.IsExistTable("DICT_SPLB") = False Then
                    strSql(1) = "CREATE TABLE [dbo].[DICT_SPLB] ( " & vbCrLf
                    strSql(1) += "[SPLBID]" & vbTab & "smallint NOT NULL," & vbCrLf
                    strSql(1) += "[SPLB]  " & vbTab & "varchar(6) NULL " & vbCrLf
                    strSql(1) += ")" & vbCrLf
                    Try
                        ' Remote creation is verified by calling IsExistTable on DataRemoteSql
                        ' itself, not on the local connection.
                        ret = DataRemoteSql.ExecuteSQL(strSql(1))
                        If DataRemoteSql.IsExistTable("DICT_SPLB") = True Then
                            ret = 1
                        End If
                    Catch ex As Exception
                        clsTTrace.TraceError(ex)
                        ret = -1
                    End Try
                    strSql(1) = ""
                    strSql(2) = ""
                    strSql(3) = ""
                    strSql(4) = ""
                    strSql(5) = ""
                Else
                    ret = 1
                End If
        End Select
        ' Example: on DbType.AnsiString with DICT_SPLB already present, the Else branch sets ret
        ' to 1 and CInt returns 1.
        Return CInt(ret)
    End Function


#End Region

End Class
