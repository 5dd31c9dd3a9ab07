Imports System.Windows.Forms
Imports PCLASS_B001.pub

Namespace pub

    ''' <summary>
    ''' 业务处理: the one object the launcher builds and hands to every dialog and screen as sBiz.
    ''' It opens the local database named by the local config (NConnectionString, saved by
    ''' frmDBSetup), holds the library objects over it, and carries the login (user, edition, launch
    ''' target). This file holds the core (session, login, settings, licence, main window); the
    ''' goods/POS members stand in clsTBizSpxx.Goods.vb and the query members in clsTBizSpxx.Query.vb.
    ''' </summary>
    Partial Public Class clsTBizSpxx

#Region "子对象"
        Public sSpxxMod As New clsTSpxxMod
        Public sUserMod As New clsTUserMod
        Public sLog As New libLog.clsTLog
        Public sComm As New clsTComm
        Public sConfig As New clsTConfig
        Public sSafe As New clsTSafe
        Public sEncry As New clsTCryptStr
        Public sMail As New clsTMail
        Public AppInfo As New clsTAppInfo
#End Region

#Region "属性"
        Private dtMe As EnumDbType
        Private appTypeMe As EnumAppType = EnumAppType.sfUnknow
        ''' <summary>本地数据库连接(SQL Server)</summary>
        Private DataLocalSql As clsTSql
        Private strLocalConn As String = ""

        ''' <summary>启动时的数据库类型(WSSM Lx_Local, NSSM Lx_Ncc, SSSM Lx_Ssn)</summary>
        Public Property DbType() As EnumDbType
            Get
                Return dtMe
            End Get
            Set(ByVal value As EnumDbType)
                dtMe = value
            End Set
        End Property

        ''' <summary>
        ''' 程序类型: set by the password check from the start (DbType), cashier/back office and
        ''' edition. The launcher routes on it (Show...) and the main window picks its menu by it
        ''' (sf...).
        ''' </summary>
        Public Property AppType() As EnumAppType
            Get
                Return appTypeMe
            End Get
            Set(ByVal value As EnumAppType)
                appTypeMe = value
            End Set
        End Property

        ''' <summary>网络服务器(远程数据库)是否可以连接</summary>
        Public ReadOnly Property IsDbReady() As Boolean
            Get
                Return IsRemoteDbReady()
            End Get
        End Property
#End Region

#Region "构造"
        Public Sub New(ByVal dtMeIn As EnumDbType)
            dtMe = dtMeIn
            InitAppInfo()
            sUserMod.sVVUser = New libUser.clsTVVReg
            sSpxxMod.sLedShow = New libSpxx.clsTLED
            InitRemoteMods()
            InitRemoteConn()
            InitLocalMods()
        End Sub

        Private Sub InitAppInfo()
            Select Case dtMe
                Case EnumDbType.Lx_Local
                    AppInfo.sAppName = "WSSM"
                    AppInfo.strAppName = "示例商贸销售系统(网络版)"
                Case EnumDbType.Lx_Ncc
                    AppInfo.sAppName = "NSSM"
                    AppInfo.strAppName = "示例商贸销售系统(连锁版)"
                Case EnumDbType.Lx_Ssn
                    AppInfo.sAppName = "SSSM"
                    AppInfo.strAppName = "示例商贸销售系统(单机版)"
                Case Else
                    AppInfo.sAppName = "SSM"
                    AppInfo.strAppName = "示例商贸销售系统"
            End Select
            AppInfo.sVerType = ""
            AppInfo.strProductVer = Application.ProductVersion
            AppInfo.strDbType = "SQL Server"
        End Sub

        ''' <summary>
        ''' Opens the local connection from NConnectionString and sets the goods library, the
        ''' parameter table and the log over it. Without a stored connection the objects exist but
        ''' have no database (their calls fail and are traced).
        ''' </summary>
        Private Sub InitLocalMods()
            strLocalConn = GetLocalConnString()
            DataLocalSql = New clsTSql
            If strLocalConn <> "" Then
                Try
                    DataLocalSql.ConnToSQLServer(strLocalConn)
                    Dim b As New System.Data.SqlClient.SqlConnectionStringBuilder(strLocalConn)
                    AppInfo.strDbType = "SQL Server:" & b.DataSource & "/" & b.InitialCatalog
                Catch ex As Exception
                    clsTTrace.TraceError(ex)
                End Try
            End If
            sSpxxMod.sSpxx = New libSpxx.clsTSpxx
            sSpxxMod.sSpxx.initSpxx(EnumDbType.ltSql, DataLocalSql)
            sSpxxMod.sSpxx.gVvCoId = sUserMod.gVvCoId
            sSpxxMod.sSpxx.gVvUserId = "0"
            sSpxxMod.sCsb = New libSpxx.clsTCsb
            Try
                sSpxxMod.sCsb.init(EnumDbType.SqlServerCe, DataLocalSql, sUserMod.sVVUser)
            Catch ex As Exception
                clsTTrace.TraceError(ex)
            End Try
            sLog.init(dtMe, DataLocalSql)
        End Sub

        Private Sub InitRemoteMods()
            sSpxxMod.sGSpxx = New libGSpxx.Gspxx.clsTGSpxx
            sSpxxMod.sGCsb = New libGSpxx.pub.clsTGCsb
        End Sub

        ''' <summary>
        ''' The connection the DB-setup dialog tested (its strConn), for this session of an edition whose
        ''' dialog does not save it; the launcher hands it on.
        ''' </summary>
        Public Sub bizInitLocalConn(ByVal strConn As String)
            strLocalConnSession = strConn
            InitLocalMods()
        End Sub
        Private strLocalConnSession As String = ""

        ''' <summary>本地连接串: NConnectionString of the local config, stored encrypted (or the one handed on for this session).</summary>
        Private Function GetLocalConnString() As String
            If strLocalConnSession <> "" Then Return strLocalConnSession
            Dim strEnc As String = ""
            Try
                strEnc = sConfig.GetConfigValue("NConnectionString")
                If strEnc = "" Then Return ""
                Return sEncry.DecryptString(strEnc)
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                Return ""
            End Try
        End Function
#End Region

#Region "数据库"
        ''' <summary>本地数据库连接已设定并且可以打开</summary>
        Public Function bizIsDbConnectReady() As Boolean
            Dim strConn As String = GetLocalConnString()
            If strConn = "" Then Return False
            Try
                Using cnn As New System.Data.SqlClient.SqlConnection(strConn)
                    cnn.Open()
                    cnn.Close()
                End Using
                Return True
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Re-reads the connection just saved by the setup dialog and sets the library objects over
        ''' it, then makes sure the parameter table exists so the dialog can store its settings.
        ''' </summary>
        Public Sub bizInitLocalCsbAndDb()
            InitLocalMods()
            Try
                If Not DataLocalSql.IsExistTable("参数表") Then
                    sSpxxMod.sSpxx.CreateDB()
                End If
            Catch ex As Exception
                clsTTrace.TraceError(ex)
            End Try
        End Sub

        ''' <summary>
        ''' 创建/升级本地数据库: the base tables and their first data once (when 商品信息 is
        ''' missing), then every table the library creates or alters itself, the columns added
        ''' later, the indexes and the views.
        ''' </summary>
        Public Sub bizDbDataCreateDb()
            Dim sp As libSpxx.clsTSpxx = sSpxxMod.sSpxx
            Dim bNew As Boolean = Not DataLocalSql.IsExistTable("商品信息")
            If bNew Then
                sp.CreateDB()
            End If
            sp.CreateOrAlterTablePdxx()
            sp.CreateOrAlterTableHyxx()
            sp.CreateOrAlterTableHyJf()
            sp.CreateOrAlterTableCnCity()
            sp.CreateOrAlterTableDictBusi()
            sp.CreateOrAlterTableDictSplb()
            sp.CreateOrAlterTableSupplier()
            sp.CreateOrAlterTableVVInfo()
            sp.CreateOrAlterTableVVRight()
            sp.CreateOrAlterTableDbSql()
            sp.CreateOrAlterTableSPTM_TMP()
            sp.CreateOrAlterTableSpcg()
            sp.CreateOrAlterTableKctj()
            sp.AlterDB()
            If bNew Then
                sp.CreateTableIndex()
                sp.InitTableData()
            End If
            sp.CreateOrAlterView()
        End Sub
#End Region

    End Class

End Namespace
