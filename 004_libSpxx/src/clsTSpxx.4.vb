Option Strict On
Imports PCLASS_B001

Partial Public Class clsTSpxx

#Region "会员信息"
    ''' <summary>
    ''' Deletes every HYXX row whose CZID equals the argument and returns the result of ExecuteSql.
    ''' Single quotes are doubled so that a value such as O'Brien stays inside the SQL literal.
    ''' </summary>
    Public Function DelLocalHyxx(ByVal strCzid As String) As Integer
        Dim strSql As String = "delete from HYXX where CZID='" & strCzid.Replace("'", "''") & "'"
        Return Me.ExecuteSql(strSql)
    End Function
    ''' <summary>
    ''' When bAdd is True, dScore is added to Score as given, so a negative value lowers the
    ''' balance. When bAdd is False, the score is redeemed: Score drops, USEDSCORE rises by the same
    ''' amount and USEDCOUNT rises by one.
    ''' </summary>
    Public Function UpdateHyScore(ByVal strId As String, ByVal dScore As Decimal, ByVal bAdd As Boolean) As Integer
        Dim strSql As String
        If bAdd = True Then
            strSql = "Update HYXX set Score=Score+" & dScore.ToString & " where ID='" & strId.Replace("'", "''") & "'"
        Else
            '用积分
            If dScore < 0 Then dScore = dScore * -1
            strSql = "Update HYXX set Score=Score-" & dScore.ToString _
                    & ",USEDSCORE=USEDSCORE+" & dScore.ToString _
                    & ",USEDCOUNT=USEDCOUNT+1 where ID='" & strId.Replace("'", "''") & "'"

        End If
        Return Me.ExecuteSql(strSql)
    End Function
#End Region

#Region "会员积分"

    ''' <summary>
    ''' strWhere is appended after "1=1", so it must begin with a connector such as " and JFID='x'".
    ''' An empty string selects the whole HYJF table. The passed dataset is cleared and refilled, so
    ''' callers get the same instance back with only the new rows. Query errors are traced and
    ''' rethrown.
    ''' </summary>
    Public Function GetHyjf(ByVal dsHyjfIn As dsHyjf, ByVal strWhere As String) As dsHyjf
        Dim strSql As String
        If strWhere <> "" Then
            strSql = "select * from HYJF where  1=1 " & strWhere
        Else
            strSql = "select * from HYJF "
        End If
        dsHyjfIn.Clear()
        Try
            ' The fetched table is named after the typed dataset's first table so that Merge
            ' places the rows into that table instead of adding a new one.
            dsHyjfIn.Merge(Me.GetDataSet(strSql, dsHyjfIn.Tables(0).TableName))
            Return dsHyjfIn
        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
            Throw
        End Try
    End Function
#End Region

#Region "备份导入数据库"

    ''' <summary>
    ''' Turns each POS sale line into a local purchase record and returns how many inserts reported
    ''' more than zero rows. The output dataset is cleared first. A single row object is created
    ''' once, and each pass overwrites its fields from the current sale line before inserting it. A
    ''' failed insert is traced and skipped, so the count can be lower than the number of sale
    ''' lines.
    ''' </summary>
    Public Function InsertJhxxFromSpxs(ByVal dsSpxsIn As dsSpxs, ByVal dsSpcgOut As dsSpcg, ByVal VVId As Decimal) As Integer
        dsSpcgOut.Clear()
        Dim liRet As Integer = 0
        Dim CgRow As dsSpcg.商品采购Row = dsSpcgOut.商品采购.New商品采购Row
        Dim spxsRow As dsSpxs.POS销售商品Row

        For Each spxsRow In dsSpxsIn.POS销售商品
            ' Each record gets a fresh operation ID generated with the "311" argument. VVId fills
            ' both the store number and the operator.
            CgRow.操作ID = Me.GetCzID("311")
            CgRow.门市编号 = CStr(VVId)
            CgRow.参考进价 = spxsRow.折后金额
            CgRow.上次进价 = 0
            CgRow.商品条码 = spxsRow.商品操作ID
            ' A returned line with quantity -3 is stored as 3. CInt rounds half to even, so 2.5
            ' becomes 2 and 3.5 becomes 4.
            CgRow.数量 = CInt(Math.Abs(spxsRow.销售数量))
            CgRow.操作员 = CStr(VVId)
            CgRow.操作时间 = Now()

            Try
                If InsertLocalSpcgByRow(CgRow) > 0 Then liRet = liRet + 1
            Catch ex As Exception
                pub.clsTTrace.TraceError(ex)
            End Try
        Next spxsRow
        Return liRet
    End Function
    ''' <summary>
    ''' The backup method depends on dtMe. For DbType.Binary, a BACKUP DATABASE statement runs
    ''' through DataLocalSql, so strFilePath is resolved on the database server's file system. For
    ''' DbType.Byte, the .mdb file is copied from the current working directory. Any other type
    ''' returns False without doing anything.
    ''' </summary>
    Public Function BackupDb(ByVal strFilePath As String) As Boolean


        If dtMe = DbType.Binary Then

            Dim strSql As String = "backup   database   jalderix   to   disk='" & strFilePath.Replace("'", "''") & "' "
            Dim liRet As Integer
            Try
                liRet = Me.DataLocalSql.ExecuteSQL(strSql)
                Return True
            Catch ex As Exception
                pub.clsTTrace.TraceError(ex)
                Return False
            End Try
        ElseIf dtMe = DbType.Byte Then

            Try
                ' The two-argument File.Copy does not overwrite, so an existing file at
                ' strFilePath raises an exception and the method returns False.
                System.IO.File.Copy("ydsale.mdb", strFilePath)
                Return True
            Catch ex As Exception
                pub.clsTTrace.TraceError(ex)
                Return False
            End Try
        Else
            Return False
        End If
    End Function
    Public Function BackupDataToLocal(ByVal strVVId As String, ByVal strStartDate As String, ByVal strEndDate As String, ByVal strFileName As String) As Boolean
        Return True
    End Function

    Public Function ReadLocalData(ByVal strFilename As String) As DataSet
        Return Nothing
    End Function
#End Region

#Region "FTP获取销售数据库"


    ''' <summary>
    ''' Downloads the sales archive over FTP, closes the connection, and then extracts the archive
    ''' into the application folder. The fixed sleeps give the download and the extraction time to
    ''' settle before the next step. Every exception, including one rethrown by UnRARSpaceFile, is
    ''' only traced here, so callers get no failure signal.
    ''' </summary>
    Public Sub GetSpxxDbToLocal(ByVal ftpIn As pub.clsTFtp, ByVal strAppPath As String)
        Try
            ftpIn.DownloadFile("ydsale.rar")
            ftpIn.CloseConnection()
            Threading.Thread.Sleep(2000)
            ' The archive path is passed to rar.exe without quotes, so "Program Files" is swapped
            ' for its 8.3 short form. This replacement is case-sensitive, unlike the one in
            ' UnRARSpaceFile.
            strAppPath = strAppPath.Replace("Program Files", "Progra~1")
            ' A space left after the replacement would split the command-line argument, so the
            ' user is told to reinstall elsewhere and nothing is extracted.
            If strAppPath.IndexOf(" ") > 0 Then
                MsgBox("安装路径不可以有空格,请选择其它路径安装", MsgBoxStyle.Information, "bridetro")
                Return
            End If
            Dim strPath As String = strAppPath & "\"

            Dim strFile As String = strPath & "ydsale.rar"

            UnRARSpaceFile(strFile, strPath)
            Threading.Thread.Sleep(3000)
            System.IO.File.Delete("ydsale.rar")

        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
        Finally
            ftpIn = Nothing
        End Try

    End Sub


    ''' <summary>
    ''' Both paths are lowercased before "program files" is replaced, so any casing of that folder
    ''' name is shortened. The extraction runs rar.exe from a fixed install path. The switches x -o+
    ''' extract with full paths and overwrite existing files. The method blocks until the process
    ''' exits, and the exit code is not read. A launch failure is traced and rethrown.
    ''' </summary>
    Public Sub UnRARSpaceFile(ByVal rarFilePath As String, ByVal unrarDestPath As String)
        Try
            rarFilePath = rarFilePath.ToLower.Replace("program files", "progra~1")
            unrarDestPath = unrarDestPath.ToLower.Replace("program files", "progra~1")

            Dim strCmd As String
            Dim p As New System.Diagnostics.Process
            strCmd = "x -o+ " & rarFilePath & " " & unrarDestPath
            p.StartInfo.FileName = "C:\program files\winrar\rar.exe"
            p.StartInfo.Arguments = strCmd
            p.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            p.Start()
            p.WaitForExit()
            p.Close()
        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
            Throw

        End Try
    End Sub

#End Region

#Region "数据库升级字段"
    ''' <summary>
    ''' Brings an existing database up to the current column layout for the engine selected by dtMe.
    ''' The array has 23 slots: the Byte branch fills slots 0 to 21, and the other two branches fill
    ''' slots 0 to 15, leaving the rest Nothing. Column additions are queued only when
    ''' IsExistTableColumn reports the column missing, so running this again does not add columns
    ''' twice. Column alterations are queued every time.
    ''' </summary>
    Public Sub UpdateTableSchema()
        Dim strSql(22) As String
        Dim i As Int32
        If dtMe = DbType.Byte Then
            strSql(0) = "alter table 商品信息 alter column 规格型号 varchar(30)"
            strSql(1) = "alter table 商品信息 alter column 是否特价 bit null"
            strSql(2) = "alter table 商品信息 alter column 是否使用 bit null"
            strSql(3) = "alter table 商品信息 alter column 特价期限 bit null"
            strSql(4) = "alter table 商品信息 alter column 单项打折 bit null"
            strSql(5) = "alter table POS销售商品 alter column 商品操作ID varchar(24) null"

            If Not Me.DataLocalMdb.IsExistTableColumn("商品信息", "是否不积分") Then strSql(6) = "alter table 商品信息 add  是否不积分 bit null"
            If Not Me.DataLocalMdb.IsExistTableColumn("POS销售商品", "是否不积分") Then strSql(7) = "alter table POS销售商品 add  是否不积分 bit null"
            If Not Me.DataLocalMdb.IsExistTableColumn("商品采购", "进货单操作ID") Then strSql(8) = "alter table 商品采购 add  进货单操作ID varchar(24) null"
            If Not Me.DataLocalMdb.IsExistTableColumn("参数表", "VV_ID") Then strSql(9) = "alter table 参数表 add  VV_ID decimal(10, 0) null"
            If Not Me.DataLocalMdb.IsExistTableColumn("VVINFO", "CZY") Then strSql(10) = "alter table VVINFO add  CZY varchar(20)   NULL"
            If Not Me.DataLocalMdb.IsExistTableColumn("VVINFO", "CRDATE") Then strSql(11) = "alter table VVINFO add  CRDATE datetime NULL"


            ' These statements apply only to the Byte branch, which works through DataLocalMdb,
            ' and use Byte as the column type for the ten VVRIGHT columns.
            strSql(12) = "alter table VVRIGHT alter column RIGHT0 Byte null"
            strSql(13) = "alter table VVRIGHT alter column RIGHT1 Byte null"
            strSql(14) = "alter table VVRIGHT alter column RIGHT2 Byte null"
            strSql(15) = "alter table VVRIGHT alter column RIGHT3 Byte null"
            strSql(16) = "alter table VVRIGHT alter column RIGHT4 Byte null"
            strSql(17) = "alter table VVRIGHT alter column RIGHT5 Byte null"
            strSql(18) = "alter table VVRIGHT alter column RIGHT6 Byte null"
            strSql(19) = "alter table VVRIGHT alter column RIGHT7 Byte null"
            strSql(20) = "alter table VVRIGHT alter column RIGHT8 Byte null"
            strSql(21) = "alter table VVRIGHT alter column RIGHT9 Byte null"

        ElseIf dtMe = DbType.Binary Then
            strSql(0) = "alter table 商品信息 alter column 规格型号 varchar(30)"
            strSql(1) = "alter table 商品信息 alter column 是否特价 bit null"
            strSql(2) = "alter table 商品信息 alter column 是否使用 bit null"
            strSql(3) = "alter table 商品信息 alter column 特价期限 bit null"
            strSql(4) = "alter table 商品信息 alter column 单项打折 bit null"
            strSql(5) = "alter table POS销售商品 alter column 商品操作ID varchar(24) null"

            If Not Me.DataLocalSql.IsExistTableColumn("商品信息", "是否不积分") Then strSql(6) = "alter table 商品信息 add 是否不积分 bit null"
            If Not Me.DataLocalSql.IsExistTableColumn("POS销售商品", "是否不积分") Then strSql(7) = "alter table POS销售商品 add 是否不积分 bit null"
            If Not Me.DataLocalSql.IsExistTableColumn("商品采购", "进货单操作ID") Then strSql(8) = "alter table 商品采购 add 进货单操作ID varchar(24) null"
            If Not Me.DataLocalSql.IsExistTableColumn("参数表", "VV_ID") Then strSql(9) = "alter table 参数表 add  VV_ID decimal(10, 0) null"
            If Not Me.DataLocalSql.IsExistTableColumn("VVINFO", "CZY") Then strSql(10) = "alter table VVINFO add  CZY varchar(20)   NULL"
            If Not Me.DataLocalSql.IsExistTableColumn("VVINFO", "CRDATE") Then strSql(11) = "alter table VVINFO add  CRDATE datetime NULL"

            strSql(12) = "alter table 商品信息 alter column  商品颜色 varchar(8)"
            strSql(13) = "alter table POS销售商品 alter column  销售数量 float"
            strSql(14) = "alter table 商品信息 alter column  商品名称 varchar(100)"
            strSql(15) = "alter table 商品信息 alter column  所属类别 varchar(10)"


        ElseIf dtMe = DbType.AnsiString Then
            strSql(0) = "alter table 商品信息 alter column 规格型号 varchar(30)"
            strSql(1) = "alter table 商品信息 alter column 是否特价 bit null"
            strSql(2) = "alter table 商品信息 alter column 是否使用 bit null"
            strSql(3) = "alter table 商品信息 alter column 特价期限 bit null"
            strSql(4) = "alter table 商品信息 alter column 单项打折 bit null"
            strSql(5) = "alter table POS销售商品 alter column 商品操作ID varchar(24) null"


            If Not Me.DataRemoteSql.IsExistTableColumn("商品信息", "是否不积分") Then strSql(6) = "alter table 商品信息 add 是否不积分 bit null"
            If Not Me.DataRemoteSql.IsExistTableColumn("POS销售商品", "是否不积分") Then strSql(7) = "alter table POS销售商品 add 是否不积分 bit null"
            If Not Me.DataRemoteSql.IsExistTableColumn("商品采购", "进货单操作ID") Then strSql(8) = "alter table 商品采购 add 进货单操作ID varchar(24) null"
            If Not Me.DataRemoteSql.IsExistTableColumn("参数表", "VV_ID") Then strSql(9) = "alter table 参数表 add  VV_ID decimal(10, 0) null"
            If Not Me.DataRemoteSql.IsExistTableColumn("VVINFO", "CZY") Then strSql(10) = "alter table VVINFO add  CZY varchar(20)   NULL"
            If Not Me.DataRemoteSql.IsExistTableColumn("VVINFO", "CRDATE") Then strSql(11) = "alter table VVINFO add  CRDATE datetime NULL"

            strSql(12) = "alter table 商品信息 alter column  商品颜色 varchar(8)"
            strSql(13) = "alter table POS销售商品 alter column  销售数量 float"
            strSql(14) = "alter table 商品信息 alter column  商品名称 varchar(100)"
            strSql(15) = "alter table 商品信息 alter column  所属类别 varchar(10)"

        End If

        ' The Try surrounds the whole loop, so the first failing statement is traced and every
        ' statement after it is skipped.
        Try
            For i = 0 To strSql.Length - 1
                If Not IsNothing(strSql(i)) Then
                    If Not IsNothing(strSql(i)) Then Me.ExecuteSql(strSql(i))
                End If
            Next
        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Runs the add-CoId script before the general alter-table script. Both scripts are resources
    ''' passed unchanged to AlterTable.
    ''' </summary>
    Public Function AlterDB() As Integer
        Me.AlterTable(My.Resources.sqlAddCoId)
        Me.AlterTable(My.Resources.sqlAlterTable)
    End Function
    ''' <summary>
    ''' The create script is split on every semicolon, including any inside string literals. A
    ''' trailing semicolon adds a final empty string to the list given to ExecuteSqls.
    ''' </summary>
    Public Function CreateDB() As Integer
        Dim LisAll As ArrayList = New ArrayList
        LisAll.AddRange(My.Resources.sqlCreateTable.Split(CChar(";")))
        Return Me.ExecuteSqls(LisAll)

    End Function

    ''' <summary>
    ''' Only the two SQL branches run the drop-index script. For DbType.Byte or any other type, the
    ''' function falls through and returns the Integer default of 0.
    ''' </summary>
    Public Function DropTableIndex() As Integer
        Dim LisAll As ArrayList = New ArrayList
        LisAll.AddRange(My.Resources.sqlDropIndex.Split(CChar(";")))
        If dtMe = DbType.Byte Then

        ElseIf dtMe = DbType.Binary Then
            Return Me.DataLocalSql.ExecuteSQLs(LisAll)
        ElseIf dtMe = DbType.AnsiString Then
            Return Me.DataRemoteSql.ExecuteSQLs(LisAll)
        End If
    End Function
    ''' <summary>
    ''' Mirrors DropTableIndex: the script runs on DataLocalSql or DataRemoteSql, and the Byte
    ''' branch returns 0 without running anything.
    ''' </summary>
    Public Function CreateTableIndex() As Integer
        Dim LisAll As ArrayList = New ArrayList
        LisAll.AddRange(My.Resources.sqlCreateIndex.Split(CChar(";")))
        If dtMe = DbType.Byte Then

        ElseIf dtMe = DbType.Binary Then
            Return Me.DataLocalSql.ExecuteSQLs(LisAll)
        ElseIf dtMe = DbType.AnsiString Then
            Return Me.DataRemoteSql.ExecuteSQLs(LisAll)
        End If

    End Function
    ''' <summary>
    ''' Drops the views and then recreates them, running every script through GetSql2AnyDb first.
    ''' The Byte branch handles only VW_SPXX_SPCG and drops it only when IsExistMdbView finds it.
    ''' The SQL branches run the whole drop-view script and then create two views. Results of the
    ''' drop statements are ignored, and liRet adds up only the ExecuteSql results of the create
    ''' statements.
    ''' </summary>
    Public Function CreateOrAlterView() As Integer
        Dim strSql As String = ""
        Dim liRet1 As ArrayList = New ArrayList
        Dim liRet As Integer = 0
        If dtMe = DbType.Byte Then
            If Me.DataLocalMdb.IsExistMdbView("VW_SPXX_SPCG") Then liRet1.Add("DROP VIEW VW_SPXX_SPCG")
            ' When the view is absent, ExecuteSQLs receives an empty list.
            Me.DataLocalMdb.ExecuteSQLs(liRet1)
            liRet = liRet + Me.ExecuteSql(Me.GetSql2AnyDb(My.Resources.sqlVwSpxxSpcg))

        ElseIf dtMe = DbType.Binary Then
            strSql = Me.GetSql2AnyDb(My.Resources.sqlDropView)
            liRet1.AddRange(strSql.Split(CChar(";")))
            Me.DataLocalSql.ExecuteSQLs(liRet1)
            liRet = liRet + Me.ExecuteSql(Me.GetSql2AnyDb(My.Resources.sqlVwSpxxSpcg))

            liRet = liRet + Me.ExecuteSql(Me.GetSql2AnyDb(My.Resources.sqlVwMyColumns))

        ElseIf dtMe = DbType.AnsiString Then
            strSql = Me.GetSql2AnyDb(My.Resources.sqlDropView)
            liRet1.AddRange(strSql.Split(CChar(";")))
            Me.DataRemoteSql.ExecuteSQLs(liRet1)
            liRet = liRet + Me.ExecuteSql(Me.GetSql2AnyDb(My.Resources.sqlVwSpxxSpcg))
            liRet = liRet + Me.ExecuteSql(Me.GetSql2AnyDb(My.Resources.sqlVwMyColumns))
        End If
        Return liRet

    End Function
    ''' <summary>
    ''' Fills four lookup tables from embedded resource data. Each column list names the target
    ''' columns that LoadDataToDataTable receives with the matching resource.
    ''' </summary>
    Public Function InitTableData() As Integer
        Me.LoadDataToDataTable("参数表", "CS_ID,CS_TYPECODE,CS_TYPENAME,CS_PARACODE,CS_PARANAME,CS_MEMO,CS_MODITIME,VV_ID", My.Resources.datPara)
        Me.LoadDataToDataTable("CNCITY", "NumberId,City", My.Resources.datCnCity)
        Me.LoadDataToDataTable("DICT_BUSI", "BusiId,BusiName", My.Resources.datBusi)
        Me.LoadDataToDataTable("DICT_KCBD", "CZID,KCBDID,KCBDNAME", My.Resources.datKcbd)
    End Function

    ''' <summary>
    ''' Ensures the PDXX table exists and returns 1 when it already exists. In the Byte branch, a
    ''' new table yields the result of ExecuteSQL instead. In the SQL branches, the table is checked
    ''' again after creation and 1 is returned if it now exists. Any other dtMe returns 0.
    ''' </summary>
    Public Function CreateOrAlterTablePdxx() As Integer
        Dim Sql(5) As String
        Dim strRet As String = CStr(0)
        If dtMe = DbType.Byte Then
            Dim bExist As Boolean = False
            bExist = DataLocalMdb.IsExistMdbTable("PDXX")
            If Not bExist Then
                Sql(1) = "CREATE TABLE PDXX ( " & vbCrLf
                Sql(1) += "CZY   " & vbTab & "int NOT NULL," & vbCrLf
                Sql(1) += "SPTM  " & vbTab & "varchar(13) NOT NULL," & vbCrLf
                Sql(1) += "PDSL  " & vbTab & "int NULL," & vbCrLf
                Sql(1) += "PDDATE" & vbTab & "datetime NULL " & vbCrLf
                Sql(1) += ")" & vbCrLf
                strRet = CStr(DataLocalMdb.ExecuteSQL(Sql(1)))
            Else
                strRet = CStr(1)
            End If
            Sql(1) = ""
            Sql(2) = ""
            Sql(3) = ""
            Sql(4) = ""
            Sql(5) = ""
        ElseIf dtMe = DbType.Binary Then
            Dim bExist As Boolean = False
            ' In this branch and the AnsiString branch, bExist is True when PDXX is absent, which
            ' is the opposite of its meaning in the Byte branch.
            bExist = Not (DataLocalSql.IsExistTable("PDXX"))
            If bExist Then
                Sql(1) = "CREATE TABLE [dbo].[PDXX] ( " & vbCrLf
                Sql(1) += "[CZY]   " & vbTab & "int NOT NULL," & vbCrLf
                Sql(1) += "[SPTM]  " & vbTab & "varchar(13) NOT NULL," & vbCrLf
                Sql(1) += "[PDSL]  " & vbTab & "int NULL," & vbCrLf
                ' The SQL Server branches use smalldatetime for PDDATE, while the Access branch
                ' uses datetime.
                Sql(1) += "[PDDATE]" & vbTab & "smalldatetime NULL " & vbCrLf
                Sql(1) += ")" & vbCrLf
                strRet = CStr(DataLocalSql.ExecuteSQL(Sql(1)))

                bExist = DataLocalSql.IsExistTable("PDXX")
                If bExist Then strRet = CStr(1)
                Sql(1) = ""
                Sql(2) = ""
                Sql(3) = ""
                Sql(4) = ""
                Sql(5) = ""
            Else
                strRet = CStr(1)
            End If
        ElseIf dtMe = DbType.AnsiString Then

            Dim bExist As Boolean = Not (DataRemoteSql.IsExistTable("PDXX"))
            If bExist Then
                Sql(1) = "CREATE TABLE [dbo].[PDXX] ( " & vbCrLf
                Sql(1) += "[CZY]   " & vbTab & "int NOT NULL," & vbCrLf
                Sql(1) += "[SPTM]  " & vbTab & "varchar(13) NOT NULL," & vbCrLf
                Sql(1) += "[PDSL]  " & vbTab & "int NULL," & vbCrLf
                Sql(1) += "[PDDATE]" & vbTab & "smalldatetime NULL " & vbCrLf
                Sql(1) += ")" & vbCrLf
                strRet = CStr(DataRemoteSql.ExecuteSQL(Sql(1)))
                bExist = DataRemoteSql.IsExistTable("PDXX")
                If bExist Then strRet = CStr(1)
                Sql(1) = ""
                Sql(2) = ""
                Sql(3) = ""
                Sql(4) = ""
                Sql(5) = ""
            Else
                strRet = CStr(1)
            End If
        End If
        Return CInt(strRet)
    End Function

#End Region
End Class
