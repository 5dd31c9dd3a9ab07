Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.IO
Imports System.Net.NetworkInformation
Imports System.Security.Cryptography
Imports System.Text
Imports PCLASS_B001.pub
Imports PCLASS_B001.data

''' <summary>
''' VV用户中心 (sBiz.sUserMod.sVVUser): the VV accounts on the user-centre database sq_jalderix
''' (VVUSERS, VVUSERINFO, VVCOINFO, talk list VVTALKLIST, data mail DMAIL, spends VVSPENDS), SMS through
''' the SMS web service (srvSms.S_SMS), mail through the SMTP server of the settings, the workstation
''' codes of this computer and the registration-code check. Passwords come and go as the caller's cipher
''' text (sBiz.sSafe.EnCrypt); only the registration SMS carries the plain password. The addresses start
''' from My.Settings and may be changed on each instance. The schema (resource UserCenter.sql) is created
''' on the first use of a database that lacks it.
''' </summary>
Public Class clsTVVReg

    ''' <summary>数据邮件类型 (DMAIL.DTYPE holds the name).</summary>
    Public Enum DMailType
        T_DM_Spxx = 1   '商品信息
        T_DM_SpXs = 2   '销售单据
        XQ = 3          '商品信息(POS接收)
        SP_CKKD = 4     '出货单转入库单
    End Enum

    ''' <summary>User-centre database (TableAdapters and clsTSql).</summary>
    ' The .config entry first: Mono's settings provider does not read <connectionStrings>.
    Public Property ConnectionString As String = If(Configuration.ConfigurationManager.ConnectionStrings("libUser.My.MySettings.sq_jalderixConnectionString")?.ConnectionString, My.Settings.sq_jalderixConnectionString)
    ''' <summary>SMS web service (s_Sms.asmx).</summary>
    Public Property SmsUrl As String = My.Settings.libUser_srvSms_S_SMS
    Public Property SmtpServer As String = My.Settings.SmtpServer
    Public Property SmtpPort As Integer = My.Settings.SmtpPort
    Public Property SmtpFrom As String = My.Settings.SmtpFrom

    ''' <summary>The connection strings whose schema is known to be there.</summary>
    Private Shared dbReady As New List(Of String)
    Private Shared rnd As New Random

    Private Const SQL_VVUSERS As String = "SELECT VV_ID, CZ_ID, VV_NAME, VV_PWD, VV_MOBILE, VV_TEL, VV_MAIL, ADDR1, ADDR2, ADDR3, ADDR4, ADDR5, CONT, ASK1, ANS1, ASK2, ANS2, ASK3, ANS3, STATE, GRADE, REMAIN, GOLDS, LogIp, LogTime, LogVer, USERGROUP, WORKGROUP, MEMO, QRY_PWD, VV_TEACHER FROM dbo.VVUSERS"

#Region "数据库"

    ''' <summary>Creates each table of the resource script UserCenter.sql that does not exist yet; returns how many.</summary>
    Public Function CreateUserCenterDb() As Integer
        Dim sql As clsTSql = NewSql()
        Dim strScript As String
        Using sr As New StreamReader(GetType(clsTVVReg).Assembly.GetManifestResourceStream("libUser.UserCenter.sql"), Encoding.UTF8)
            strScript = sr.ReadToEnd()
        End Using
        Dim iCreated As Integer = 0
        For Each strBlock As String In RegularExpressions.Regex.Split(strScript, "^\s*GO\s*$", RegularExpressions.RegexOptions.Multiline Or RegularExpressions.RegexOptions.IgnoreCase)
            Dim m As RegularExpressions.Match = RegularExpressions.Regex.Match(strBlock, "CREATE\s+TABLE\s+(?:dbo\.)?(\w+)", RegularExpressions.RegexOptions.IgnoreCase)
            If Not m.Success Then Continue For
            If Not sql.IsExistTable(m.Groups(1).Value) Then
                sql.ExecuteSQL(strBlock.Substring(m.Index))
                iCreated += 1
            End If
        Next
        SyncLock dbReady
            If Not dbReady.Contains(ConnectionString) Then dbReady.Add(ConnectionString)
        End SyncLock
        Return iCreated
    End Function

    Private Sub EnsureDb()
        SyncLock dbReady
            If dbReady.Contains(ConnectionString) Then Exit Sub
        End SyncLock
        CreateUserCenterDb()
    End Sub

    Private Function NewSql() As clsTSql
        Dim sql As New clsTSql
        sql.ConnToSQLServer(ConnectionString)
        Return sql
    End Function

    Private Function NewCommand(ByVal sql As clsTSql, ByVal strSql As String, ByVal paras() As Object) As SqlCommand
        Dim cmd As New SqlCommand(strSql, sql.cnnData)
        For i As Integer = 0 To paras.Length - 1 Step 2
            cmd.Parameters.AddWithValue(CStr(paras(i)), If(paras(i + 1), DBNull.Value))
        Next
        Return cmd
    End Function

    ''' <summary>Runs a statement with parameters given as name, value, name, value ...</summary>
    Private Function ExecSql(ByVal strSql As String, ByVal ParamArray paras() As Object) As Integer
        EnsureDb()
        Dim sql As clsTSql = NewSql()
        Using cmd As SqlCommand = NewCommand(sql, strSql, paras)
            sql.cnnData.Open()
            Try
                Return cmd.ExecuteNonQuery()
            Finally
                sql.cnnData.Close()
            End Try
        End Using
    End Function

    Private Function FillSql(ByVal dt As DataTable, ByVal strSql As String, ByVal ParamArray paras() As Object) As Integer
        EnsureDb()
        Dim sql As clsTSql = NewSql()
        Using cmd As SqlCommand = NewCommand(sql, strSql, paras)
            Using da As New SqlDataAdapter(cmd)
                Return da.Fill(dt)
            End Using
        End Using
    End Function

    Private Function CountSql(ByVal strSql As String, ByVal ParamArray paras() As Object) As Integer
        Dim dt As New DataTable
        FillSql(dt, strSql, paras)
        If dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0)(0)) Then Return 0
        Return CInt(dt.Rows(0)(0))
    End Function

    Private Shared Function ToVVId(ByVal strVVId As String) As Decimal
        Dim d As Decimal
        If Decimal.TryParse(If(strVVId, "").Trim, NumberStyles.None, CultureInfo.InvariantCulture, d) Then Return d
        Return -1
    End Function

    Private Shared Function NewCzid(ByVal strType As String) As String
        Return strType & Now.ToString("yyMMddHHmmssfff", CultureInfo.InvariantCulture) & NewDigits(3)
    End Function

    ''' <summary>Random decimal digits (passwords and check codes).</summary>
    Public Shared Function NewDigits(ByVal iLen As Integer) As String
        Dim sb As New StringBuilder
        SyncLock rnd
            For i As Integer = 1 To iLen
                sb.Append(rnd.Next(0, 10))
            Next
        End SyncLock
        Return sb.ToString
    End Function

#End Region

#Region "帐号"

    Public Function IsExistByUserName(ByVal strName As String) As Boolean
        Return CountSql("SELECT COUNT(*) FROM dbo.VVUSERS WHERE VV_NAME=@V", "@V", If(strName, "").Trim) > 0
    End Function

    Public Function IsExistByPhone(ByVal strMobile As String) As Boolean
        Return CountSql("SELECT COUNT(*) FROM dbo.VVUSERS WHERE VV_MOBILE=@V", "@V", If(strMobile, "").Trim) > 0
    End Function

    Public Function IsExistByEMail(ByVal strMail As String) As Boolean
        Return CountSql("SELECT COUNT(*) FROM dbo.VVUSERS WHERE VV_MAIL=@V", "@V", If(strMail, "").Trim) > 0
    End Function

    Public Function CheckExistVVID(ByVal strVVId As String) As Boolean
        Return CountSql("SELECT COUNT(*) FROM dbo.VVUSERS WHERE VV_ID=@V", "@V", ToVVId(strVVId)) > 0
    End Function

    ''' <summary>
    ''' 注册VV帐号: refuses a name, mobile or mail already registered (strReturn says which, result 0);
    ''' otherwise adds the account through the VVUSERS TableAdapter (grade 0, 99 sales to the next grade)
    ''' and sends the VV number and the plain password by SMS to the mobile. Returns the new VV number,
    ''' strReturn the SMS service's answer.
    ''' </summary>
    Public Function RegVVUser(ByVal strName As String, ByVal strMobile As String, ByVal strMail As String, ByVal strCont As String, _
                              ByVal strPwd As String, ByVal strPwdEnc As String, ByVal strLogVer As String, ByRef strReturn As String) As Decimal
        strName = If(strName, "").Trim : strMobile = If(strMobile, "").Trim : strMail = If(strMail, "").Trim
        If IsExistByUserName(strName) Then strReturn = "用户名已经存在" : Return 0
        If strMobile <> "" AndAlso IsExistByPhone(strMobile) Then strReturn = "手机号已经注册" : Return 0
        If strMail <> "" AndAlso IsExistByEMail(strMail) Then strReturn = "邮箱已经注册" : Return 0

        Dim ds As New dsVVUserInfo
        Dim row As dsVVUserInfo.VVUSERSRow = ds.VVUSERS.NewVVUSERSRow
        row.CZ_ID = NewCzid("VVU")
        row.VV_NAME = strName
        row.VV_PWD = strPwdEnc
        If strMobile <> "" Then row.VV_MOBILE = strMobile
        If strMail <> "" Then row.VV_MAIL = strMail
        row.CONT = If(strCont, "")
        row.ASK1 = "" : row.ANS1 = "" : row.ASK2 = "" : row.ANS2 = "" : row.ASK3 = "" : row.ANS3 = ""
        row.STATE = 0 : row.GRADE = 0 : row.REMAIN = 99 : row.GOLDS = 0
        row.LogIp = New PCLASS_C001.pub.clsTHost().LocalIp
        row.LogTime = Now
        row.LogVer = strLogVer
        ds.VVUSERS.AddVVUSERSRow(row)
        EnsureDb()
        Dim ta As New dsVVUserInfoTableAdapters.VVUSERSTableAdapter
        ta.Connection = NewSql().cnnData
        ta.Update(ds.VVUSERS)
        If row.VV_ID <= 0 Then
            Dim dt As New dsVVUserInfo.VVUSERSDataTable
            FillSql(dt, SQL_VVUSERS & " WHERE CZ_ID=@CZ", "@CZ", row.CZ_ID)
            If dt.Count = 0 Then strReturn = "注册失败" : Return 0
            row = dt(0)
        End If
        ' The user's profile row (VV_PROTECT unset: the mobile stays hidden from others).
        ExecSql("INSERT INTO dbo.VVUSERINFO (VV_ID) VALUES (@ID)", "@ID", row.VV_ID)
        strReturn = SendSms("您的VV号:" & row.VV_ID.ToString & ",登陆密码:" & strPwd, strMobile, row.VV_ID, strPwdEnc)
        Return row.VV_ID
    End Function

    ''' <summary>The account of a login name (VV number, user name or mobile); Nothing when there is none.</summary>
    Public Function GetVVUserByLogin(ByVal strLogin As String) As dsVVUserInfo.VVUSERSRow
        strLogin = If(strLogin, "").Trim
        Dim dt As New dsVVUserInfo.VVUSERSDataTable
        FillSql(dt, SQL_VVUSERS & " WHERE VV_ID=@ID OR VV_NAME=@V OR VV_MOBILE=@V", "@ID", ToVVId(strLogin), "@V", strLogin)
        If dt.Count = 0 Then Return Nothing
        For Each row As dsVVUserInfo.VVUSERSRow In dt
            If row.VV_ID.ToString = strLogin Then Return row
        Next
        Return dt(0)
    End Function

    ''' <summary>
    ''' 登陆密码检查: the account of the login name when its password cipher is strPwdEnc (the login is then
    ''' recorded: LogIp, LogTime, LogVer), else Nothing.
    ''' </summary>
    Public Function CheckVVUserPwd(ByVal strLogin As String, ByVal strPwdEnc As String, ByVal strLogVer As String) As dsVVUserInfo.VVUSERSRow
        Dim row As dsVVUserInfo.VVUSERSRow = GetVVUserByLogin(strLogin)
        If IsNothing(row) OrElse row.VV_PWD <> strPwdEnc Then Return Nothing
        Dim strIp As String = New PCLASS_C001.pub.clsTHost().LocalIp
        ExecSql("UPDATE dbo.VVUSERS SET LogIp=@IP, LogTime=@TM, LogVer=@VER WHERE VV_ID=@ID", "@IP", strIp, "@TM", Now, "@VER", If(strLogVer, ""), "@ID", row.VV_ID)
        row.LogIp = strIp : row.LogTime = Now : row.LogVer = If(strLogVer, "")
        row.AcceptChanges()
        Return row
    End Function

    ''' <summary>密码修改: stores the new password cipher; returns the rows changed (1 done, 0 no such VV number).</summary>
    Public Function PassChg(ByVal strVVId As String, ByVal strPwdEnc As String) As Integer
        Return ExecSql("UPDATE dbo.VVUSERS SET VV_PWD=@PWD WHERE VV_ID=@ID", "@PWD", strPwdEnc, "@ID", ToVVId(strVVId))
    End Function

    ''' <summary>
    ''' 找回密码(手机): sends a 6-digit check code by SMS to the account with this mobile; strCode and
    ''' strVVId come back for the form to check and reset. Returns the SMS service's answer, or why not.
    ''' </summary>
    Public Function SendForgetPwdCodeBySms(ByVal strMobile As String, ByRef strCode As String, ByRef strVVId As String) As String
        Dim dt As New dsVVUserInfo.VVUSERSDataTable
        FillSql(dt, SQL_VVUSERS & " WHERE VV_MOBILE=@V", "@V", If(strMobile, "").Trim)
        If dt.Count = 0 Then Return "该手机号没有注册"
        strCode = NewDigits(6)
        strVVId = dt(0).VV_ID.ToString
        Return SendSms("您的VV号:" & strVVId & ",密码重设验证码:" & strCode, dt(0).VV_MOBILE, dt(0).VV_ID, dt(0).VV_PWD)
    End Function

    ''' <summary>找回密码(邮箱): as by mobile, the code goes by mail to the account with this address.</summary>
    Public Function SendForgetPwdCodeByMail(ByVal strMail As String, ByRef strCode As String, ByRef strVVId As String) As String
        Dim dt As New dsVVUserInfo.VVUSERSDataTable
        FillSql(dt, SQL_VVUSERS & " WHERE VV_MAIL=@V", "@V", If(strMail, "").Trim)
        If dt.Count = 0 Then Return "该邮箱没有注册"
        strCode = NewDigits(6)
        strVVId = dt(0).VV_ID.ToString
        SendMail(dt(0).VV_MAIL, "VV密码重设验证码", "您的VV号:" & strVVId & vbCrLf & "密码重设验证码:" & strCode)
        Return "验证码已发送到邮箱" & dt(0).VV_MAIL
    End Function

    ''' <summary>
    ''' VV用户资料: fills dsIn (a new one when Nothing) with the VVUSERS, VVUSERINFO and VVCOINFO rows of
    ''' the VV number, after clearing it, and returns it.
    ''' </summary>
    Public Function GetVVUserInfoByVVId(ByVal dsIn As dsVVUserInfo, ByVal strVVId As String) As dsVVUserInfo
        If IsNothing(dsIn) Then dsIn = New dsVVUserInfo
        dsIn.Clear()
        Dim dId As Decimal = ToVVId(strVVId)
        FillSql(dsIn.VVUSERS, SQL_VVUSERS & " WHERE VV_ID=@ID", "@ID", dId)
        FillSql(dsIn.VVUSERINFO, "SELECT VV_ID, VV_CITY, VV_PROVINCE, VV_COUNTRY, VV_BIRTH_DAY, VV_BIRTH_MONTH, VV_OLD, VV_SEX, VV_SIGN, VV_WEB, VV_PROTECT FROM dbo.VVUSERINFO WHERE VV_ID=@ID", "@ID", dId)
        FillSql(dsIn.VVCOINFO, "SELECT VV_ID, IS_STORE, IS_SUPPLIER, IS_PRODUCER, CO_NAME, CO_ADDR, CO_BUSI, CO_DUTY, CO_BANK, CO_BANKACCOUNT, CO_WEB FROM dbo.VVCOINFO WHERE VV_ID=@ID", "@ID", dId)
        Return dsIn
    End Function

    ''' <summary>
    ''' 升级: takes iSalesCount sales off REMAIN (the sales still needed for the next grade); at 0 or less
    ''' the grade goes up by one and REMAIN starts again at 99. Returns the rows changed.
    ''' </summary>
    Public Function AddGrade(ByVal strVVId As String, ByVal iSalesCount As Integer) As Integer
        Dim dt As New dsVVUserInfo.VVUSERSDataTable
        FillSql(dt, SQL_VVUSERS & " WHERE VV_ID=@ID", "@ID", ToVVId(strVVId))
        If dt.Count = 0 Then Return 0
        Dim iGrade As Integer = If(dt(0).IsGRADENull, 0, dt(0).GRADE)
        Dim iRemain As Integer = If(dt(0).IsREMAINNull, 99, dt(0).REMAIN) - iSalesCount
        If iRemain < 1 Then
            iGrade += 1
            iRemain = 99
        End If
        Return ExecSql("UPDATE dbo.VVUSERS SET GRADE=@G, REMAIN=@R WHERE VV_ID=@ID", "@G", CShort(iGrade), "@R", CShort(iRemain), "@ID", dt(0).VV_ID)
    End Function

    ''' <summary>消费记录 of a data mail of goods sent to the receivers ("101,205,"): one VVSPENDS row.</summary>
    Public Function AddSpends_DMailSpxx(ByVal strVVId As String, ByVal strReceivers As String) As Integer
        Dim iCount As Integer = SplitList(strReceivers).Count
        Return ExecSql("INSERT INTO dbo.VVSPENDS (CZID, VV_ID, CRDATE, SPTYPE, SPCOUNT, SPMEMO) VALUES (@CZ, @ID, @TM, @TP, @N, @M)", _
                       "@CZ", NewCzid("VSP"), "@ID", ToVVId(strVVId), "@TM", Now, "@TP", "DMailSpxx", "@N", iCount, "@M", If(strReceivers, ""))
    End Function

    ''' <summary>消费记录 of a VV user, newest first (CRDATE, SPTYPE, SPCOUNT, SPMEMO).</summary>
    Public Function GetVVSpendList(ByVal strVVId As String) As DataTable
        Dim dt As New DataTable("VVSPENDS")
        FillSql(dt, "SELECT CZID, VV_ID, CRDATE, SPTYPE, SPCOUNT, SPMEMO FROM dbo.VVSPENDS WHERE VV_ID=@ID ORDER BY CRDATE DESC, CZID DESC", "@ID", ToVVId(strVVId))
        Return dt
    End Function

    ''' <summary>The user-centre servers to choose from (the Data Source of the libUser connection settings).</summary>
    Public ReadOnly Property SqlServerName() As String()
        Get
            Dim lst As New List(Of String)
            For Each strConn As String In New String() {ConnectionString, My.Settings.sq_jalderixConnectionString1}
                Dim strSrv As String = New SqlConnectionStringBuilder(strConn).DataSource
                If strSrv <> "" AndAlso Not lst.Contains(strSrv) Then lst.Add(strSrv)
            Next
            Return lst.ToArray
        End Get
    End Property

#End Region

#Region "短信与邮件"

    ''' <summary>
    ''' 发送短信 through the SMS web service as the VV user (number and password cipher). strMobiles may
    ''' name several receivers separated by "," or ";". Returns the service's answer.
    ''' </summary>
    Public Function SendSms(ByVal strMsg As String, ByVal strMobiles As String, ByVal dVVId As Decimal, ByVal strVVPwd As String) As String
        Dim srv As New srvSms.S_SMS
        srv.Url = SmsUrl
        Return srv.SendSms(dVVId.ToString, strVVPwd, String.Join(",", SplitList(strMobiles).ToArray), strMsg)
    End Function

    ''' <summary>Sends one plain-text mail through the SMTP server of the settings; throws when it is refused.</summary>
    Public Sub SendMail(ByVal strTo As String, ByVal strSubject As String, ByVal strBody As String)
        Using msg As New System.Net.Mail.MailMessage(SmtpFrom, strTo.Trim, strSubject, strBody)
            msg.BodyEncoding = Encoding.UTF8
            msg.SubjectEncoding = Encoding.UTF8
            Dim smtp As New System.Net.Mail.SmtpClient(SmtpServer, SmtpPort)
            smtp.Send(msg)
        End Using
    End Sub

    Private Shared Function SplitList(ByVal strList As String) As List(Of String)
        Dim lst As New List(Of String)
        For Each s As String In If(strList, "").Split(New Char() {","c, ";"c, "，"c, "；"c})
            If s.Trim <> "" Then lst.Add(s.Trim)
        Next
        Return lst
    End Function

#End Region

#Region "消息"

    ''' <summary>发送消息 from one VV user to another; returns the rows added (1), 0 when the receiver does not exist.</summary>
    Public Function SendVVTalk(ByVal strFromVVId As String, ByVal strToVVId As String, ByVal strMsg As String) As Integer
        If Not CheckExistVVID(strToVVId) Then Return 0
        Return ExecSql("INSERT INTO dbo.VVTALKLIST (CZID, VVFROM, VVTO, CRDATE, TMSG) VALUES (@CZ, @F, @T, @TM, @M)", _
                       "@CZ", NewCzid("VVT"), "@F", ToVVId(strFromVVId), "@T", ToVVId(strToVVId), "@TM", Now, "@M", strMsg)
    End Function

    ''' <summary>
    ''' 消息记录 of a VV user (sent and received), newest first, at most iCount rows (0 = all):
    ''' CZID, VVFROM, VVTO, CRDATE, TMSG.
    ''' </summary>
    Public Function GetVVTalkList(ByVal strVVId As String, ByVal iCount As Integer) As DataTable
        Dim dt As New DataTable("VVTALKLIST")
        Dim strTop As String = If(iCount > 0, "TOP " & iCount.ToString(CultureInfo.InvariantCulture) & " ", "")
        FillSql(dt, "SELECT " & strTop & "CZID, VVFROM, VVTO, CRDATE, TMSG FROM dbo.VVTALKLIST WHERE VVFROM=@ID OR VVTO=@ID ORDER BY CRDATE DESC, CZID DESC", "@ID", ToVVId(strVVId))
        Return dt
    End Function

    ''' <summary>Messages the VV user has received.</summary>
    Public Function GetVVTalkCount(ByVal strVVId As String) As Integer
        Return CountSql("SELECT COUNT(*) FROM dbo.VVTALKLIST WHERE VVTO=@ID", "@ID", ToVVId(strVVId))
    End Function

    ''' <summary>删除消息 of a VV user (sent and received) older than dtBefore; returns the rows deleted.</summary>
    Public Function DeleteVVTalkList(ByVal strVVId As String, ByVal dtBefore As Date) As Integer
        Return ExecSql("DELETE FROM dbo.VVTALKLIST WHERE (VVFROM=@ID OR VVTO=@ID) AND CRDATE<@TM", "@ID", ToVVId(strVVId), "@TM", dtBefore)
    End Function

#End Region

#Region "数据邮件"

    ''' <summary>
    ''' 发送数据邮件: one DMAIL row per receiver ("101,205," or one number) holding dsData as XML, valid 30
    ''' days, and a notice mail to each receiver with a mail address. Unknown receivers are skipped.
    ''' Returns the mails stored.
    ''' </summary>
    Public Function SendDMail(ByVal strFromVVId As String, ByVal strReceivers As String, ByVal dsData As DataSet, ByVal dtType As DMailType, ByVal strMemo As String) As Integer
        Dim sw As New StringWriter
        dsData.WriteXml(sw, XmlWriteMode.WriteSchema)
        Dim iSent As Integer = 0
        For Each strTo As String In SplitList(strReceivers)
            Dim ds As dsVVUserInfo = GetVVUserInfoByVVId(Nothing, strTo)
            If ds.VVUSERS.Count = 0 Then Continue For
            iSent += ExecSql("INSERT INTO dbo.DMAIL (CZID, VVFROM, VVTO, CRDATE, ENDDATE, DTYPE, DMEMO, DDATA) VALUES (@CZ, @F, @T, @TM, @END, @TP, @M, @D)", _
                             "@CZ", NewCzid("DML"), "@F", ToVVId(strFromVVId), "@T", ds.VVUSERS(0).VV_ID, "@TM", Now, "@END", Today.AddDays(30), _
                             "@TP", dtType.ToString, "@M", If(strMemo, ""), "@D", sw.ToString)
            If Not ds.VVUSERS(0).IsVV_MAILNull AndAlso ds.VVUSERS(0).VV_MAIL <> "" Then
                Try
                    SendMail(ds.VVUSERS(0).VV_MAIL, "您有新的数据邮件", "VV用户" & strFromVVId & "给您发送了数据邮件:" & strMemo)
                Catch ex As Exception
                    clsTTrace.TraceError(ex)
                End Try
            End If
        Next
        Return iSent
    End Function

    ''' <summary>收到的数据邮件 of that type still valid, newest first, into dsIn.DMAIL (cleared first; IsSelected "False").</summary>
    Public Function GetDMailList(ByVal dsIn As dsDmail, ByVal strVVId As String, ByVal dtType As DMailType) As Integer
        dsIn.DMAIL.Clear()
        FillSql(dsIn.DMAIL, "SELECT CZID, VVFROM, VVTO, CRDATE, ENDDATE, DTYPE, DMEMO, DDATA FROM dbo.DMAIL WHERE VVTO=@ID AND DTYPE=@TP AND (ENDDATE IS NULL OR ENDDATE>=@TM) ORDER BY CRDATE DESC", _
                "@ID", ToVVId(strVVId), "@TP", dtType.ToString, "@TM", Today)
        For Each row As dsDmail.DMAILRow In dsIn.DMAIL
            row.IsSelected = "False"
        Next
        dsIn.DMAIL.AcceptChanges()
        Return dsIn.DMAIL.Count
    End Function

    ''' <summary>The rows a data mail carries.</summary>
    Public Function GetDMailData(ByVal rowIn As dsDmail.DMAILRow) As DataSet
        Dim ds As New DataSet
        If Not rowIn.IsDDATANull AndAlso rowIn.DDATA <> "" Then ds.ReadXml(New StringReader(rowIn.DDATA), XmlReadMode.ReadSchema)
        Return ds
    End Function

    Public Function DeleteDMail(ByVal strCzid As String) As Integer
        Return ExecSql("DELETE FROM dbo.DMAIL WHERE CZID=@CZ", "@CZ", strCzid)
    End Function

#End Region

#Region "本机"

    ''' <summary>工作站编号 of this computer: its network addresses (hardware), else the computer name.</summary>
    Public Function GetClientIds() As ArrayList
        Dim lst As New ArrayList
        Try
            For Each ni As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                Dim strMac As String = ni.GetPhysicalAddress().ToString()
                If strMac <> "" AndAlso strMac.Trim("0"c) <> "" AndAlso Not lst.Contains(strMac) Then lst.Add(strMac)
            Next
        Catch ex As Exception
            clsTTrace.TraceError(ex)
        End Try
        lst.Sort()
        If lst.Count = 0 Then lst.Add(Environment.MachineName)
        Return lst
    End Function

    Public Function GetClientIdOne() As String
        Return CStr(GetClientIds()(0))
    End Function

    ''' <summary>The DataSet exists and its first table holds a row.</summary>
    Public Function IsNotRowNull(ByVal dsIn As DataSet) As Boolean
        Return Not IsNothing(dsIn) AndAlso dsIn.Tables.Count > 0 AndAlso dsIn.Tables(0).Rows.Count > 0
    End Function

#End Region

#Region "软件注册"

    ''' <summary>参数表 key of the request code (申请码) of a program and edition.</summary>
    Public Function getSQMName(ByVal sAppName As String, ByVal sVerType As String) As String
        Return "SQM_" & sAppName & "_" & sVerType
    End Function

    ''' <summary>参数表 key under which the registration code (注册码) of a program and edition is stored.</summary>
    Public Function GetZCMName(ByVal sAppName As String, ByVal sVerType As String) As String
        Return "ZCM_" & sAppName & "_" & sVerType
    End Function

    ''' <summary>申请码 of this computer for a program and edition: 20 characters from its workstation code.</summary>
    Public Function GetSQM(ByVal sAppName As String, ByVal sVerType As String) As String
        Dim b() As Byte
        Using sha As SHA256 = SHA256.Create()
            b = sha.ComputeHash(Encoding.UTF8.GetBytes(sAppName & "|" & sVerType & "|" & GetClientIdOne() & "|" & Environment.MachineName))
        End Using
        Const strAlpha As String = "ABCDEFGHJKLMNPQRSTUVWXYZ23456789"
        Dim sb As New StringBuilder
        For i As Integer = 0 To 15
            If i > 0 AndAlso i Mod 4 = 0 Then sb.Append("-")
            sb.Append(strAlpha(b(i) And 31))
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' 注册码检查: the code passes only when it is the vendor's RSA signature (SHA-256, PKCS#1 v1.5, Base64)
    ''' of this computer's request code, checked with the vendor's public key. The key below is the only
    ''' one this program has: its modulus is spelled out from SHA-512 of fixed text, so no private key
    ''' exists for it and no code can pass until the vendor's own key is put in its place.
    ''' </summary>
    Public Function IsSoftRegByZcmV2(ByVal sAppName As String, ByVal sVerType As String, ByVal strZcm As String) As Boolean
        Try
            Dim sig() As Byte = Convert.FromBase64String(RegularExpressions.Regex.Replace(If(strZcm, ""), "\s", ""))
            Using rsa As New RSACryptoServiceProvider
                Dim p As New RSAParameters
                p.Modulus = VendorModulus()
                p.Exponent = New Byte() {1, 0, 1}
                rsa.ImportParameters(p)
                If sig.Length <> p.Modulus.Length Then Return False
                Return rsa.VerifyData(Encoding.ASCII.GetBytes(GetSQM(sAppName, sVerType)), "SHA256", sig)
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Shared Function VendorModulus() As Byte()
        Dim lst As New List(Of Byte)
        Using sha As SHA512 = SHA512.Create()
            For i As Integer = 0 To 3
                lst.AddRange(sha.ComputeHash(Encoding.ASCII.GetBytes("JALDERIX registration public key, part " & i)))
            Next
        End Using
        Dim b() As Byte = lst.ToArray
        b(0) = b(0) Or CByte(&H80)
        b(b.Length - 1) = b(b.Length - 1) Or CByte(1)
        Return b
    End Function

#End Region

End Class
