Imports System.IO
Imports System.Text
Imports libUser
Imports PCLASS_B001.pub
Imports Xunit

''' <summary>
''' libUser: the VV user centre (clsTVVReg over the TableAdapters and clsTSql) against the SQL Server stand-in,
''' the SOAP (SMS) stand-in and the SMTP sink. Each test has a user-centre database of its own.
''' </summary>
Public Class LibUserTests

    ''' <summary>
    ''' Each centre gets a new database from NewDatabaseName. Its SMS and SMTP settings point at
    ''' WebServers, whose outbox and mail files the tests read.
    ''' </summary>
    Private Shared Function NewCentre() As clsTVVReg
        Dim reg As New clsTVVReg
        reg.ConnectionString = TestServers.ConnectionString(TestServers.NewDatabaseName("usr"))
        reg.SmsUrl = WebServers.SoapUrl("s_Sms.asmx")
        reg.SmtpServer = "127.0.0.1"
        reg.SmtpPort = WebServers.SmtpPort
        Return reg
    End Function

    ''' <summary>Registers an account with a unique name/mobile/mail; returns its VV number.</summary>
    Private Shared Function Register(reg As clsTVVReg, ByRef strMobile As String, Optional strPwd As String = "12345678") As Decimal
        ' The first 8 hex digits of a new Guid make the name, mail and QQ unique to each call.
        Dim tag = Guid.NewGuid().ToString("N").Substring(0, 8)
        ' The mobile is 139 followed by the last 8 digits of Now.Ticks, zero-padded. For example,
        ' ticks ending in 00012345 give the 11-digit number 13900012345.
        strMobile = "139" & (CLng(Now.Ticks Mod 100000000L)).ToString("00000000")
        Dim strRet As String = ""
        ' "ENC" & strPwd is the stored form and strPwd the plain one: the tests expect the first
        ' in VV_PWD and the second in the SMS. RegVVUser returns the new VV number, or 0 with a
        ' reason in strRet, which this helper discards.
        Return reg.RegVVUser("u" & tag, strMobile, tag & "@shop.example", "QQ" & tag, strPwd, "ENC" & strPwd, "1.0", strRet)
    End Function

    Private Shared Function OutboxLines(strMobile As String) As String()
        Dim f = WebServers.SmsOutbox
        If Not File.Exists(f) Then Return New String() {}
        ' Outbox lines are tab-separated: field 1 is the sender's number, field 2 the mobile and
        ' field 3 the text. A line with fewer than three fields would throw here. With no outbox
        ' file yet, the result is empty.
        Return File.ReadAllLines(f, Encoding.UTF8).Where(Function(l) l.Split(ControlChars.Tab)(2) = strMobile).ToArray()
    End Function

    ''' <summary>The text of a mail file (headers as they are, base64 parts decoded).</summary>
    Private Shared Function MailText(strFile As String) As String
        ' The raw text is kept and each decoded part is appended, so assertions find a value
        ' whether it sits in a header or in a base64 body.
        Dim raw = File.ReadAllText(strFile)
        Dim sb As New StringBuilder(raw)
        ' The pattern finds a base64 transfer-encoding header, skips that part's remaining header
        ' lines up to the blank line, and captures the encoded block. Line breaks are removed
        ' before decoding, and the bytes are read as UTF-8.
        For Each m As RegularExpressions.Match In RegularExpressions.Regex.Matches(raw, "Content-Transfer-Encoding:\s*base64\s*\r?\n(?:[^\r\n]+\r?\n)*\r?\n([A-Za-z0-9+/=\r\n]+)", RegularExpressions.RegexOptions.IgnoreCase)
            sb.Append(Encoding.UTF8.GetString(Convert.FromBase64String(m.Groups(1).Value.Replace(vbCr, "").Replace(vbLf, ""))))
        Next
        Return sb.ToString
    End Function

    <Fact>
    Public Sub RegisterVVAccount_RefusesDuplicatesAndSendsPasswordBySms()
        Dim reg = NewCentre()
        Dim strMobile As String = ""
        Dim dId = Register(reg, strMobile, "87654321")
        Assert.True(dId > 0)
        ' Passing Nothing as the DataSet still returns a filled one.
        Dim ds = reg.GetVVUserInfoByVVId(Nothing, dId.ToString)
        Assert.Equal(1, ds.VVUSERS.Count)
        Assert.Equal(strMobile, ds.VVUSERS(0).VV_MOBILE)
        Assert.Equal("ENC87654321", ds.VVUSERS(0).VV_PWD)
        ' Registration sends one SMS to the new mobile, carrying the plain password and the VV
        ' number.
        Dim lines = OutboxLines(strMobile)
        Assert.Single(lines)
        Assert.Contains("87654321", lines(0))
        Assert.Contains(dId.ToString, lines(0))

        Dim row = ds.VVUSERS(0)
        Dim strRet As String = ""
        ' Each refused call repeats just one field of the existing account, so the message shows
        ' which check refused it: name, mobile or mail. Each refusal returns 0.
        Assert.Equal(0D, reg.RegVVUser(row.VV_NAME, "13000000001", "other1@shop.example", "", "1", "E1", "1.0", strRet))
        Assert.Equal("用户名已经存在", strRet)
        Assert.Equal(0D, reg.RegVVUser("other2", strMobile, "other2@shop.example", "", "1", "E1", "1.0", strRet))
        Assert.Equal("手机号已经注册", strRet)
        Assert.Equal(0D, reg.RegVVUser("other3", "13000000003", row.VV_MAIL, "", "1", "E1", "1.0", strRet))
        Assert.Equal("邮箱已经注册", strRet)
        Assert.True(reg.IsExistByUserName(row.VV_NAME) And reg.IsExistByPhone(strMobile) And reg.IsExistByEMail(row.VV_MAIL))
        Assert.False(reg.IsExistByUserName("other2"))
    End Sub

    <Fact>
    Public Sub LoginChecksPasswordByNumberNameOrMobile()
        Dim reg = NewCentre()
        Dim strMobile As String = ""
        Dim dId = Register(reg, strMobile)
        ' CheckVVUserPwd accepts the VV number or the mobile as the login. A wrong password or
        ' unknown login gives Nothing, and a success stores the passed version in LogVer.
        Assert.Null(reg.CheckVVUserPwd(dId.ToString, "ENCwrong", "2.0"))
        Dim row = reg.CheckVVUserPwd(strMobile, "ENC12345678", "2.0")
        Assert.NotNull(row)
        Assert.Equal(dId, row.VV_ID)
        Assert.Equal(dId, reg.CheckVVUserPwd(dId.ToString, "ENC12345678", "2.0").VV_ID)
        Assert.Equal("2.0", reg.GetVVUserInfoByVVId(Nothing, dId.ToString).VVUSERS(0).LogVer)
        Assert.Null(reg.CheckVVUserPwd("nobody", "ENC12345678", "2.0"))
    End Sub

    <Fact>
    Public Sub ChangePassword()
        Dim reg = NewCentre()
        Dim strMobile As String = ""
        Dim dId = Register(reg, strMobile)
        ' PassChg returns the rows changed: 1 for an existing number, 0 for an unknown one. The
        ' old password stops working immediately.
        Assert.Equal(1, reg.PassChg(dId.ToString, "ENCnew"))
        Assert.Null(reg.CheckVVUserPwd(dId.ToString, "ENC12345678", ""))
        Assert.NotNull(reg.CheckVVUserPwd(dId.ToString, "ENCnew", ""))
        Assert.Equal(0, reg.PassChg("99999999", "ENCnew"))
    End Sub

    <Fact>
    Public Sub ForgottenPassword_CodeBySms_ThenReset()
        Dim reg = NewCentre()
        Dim strMobile As String = ""
        Dim dId = Register(reg, strMobile)
        Dim strCode As String = "", strVVId As String = ""
        ' An unregistered mobile returns a message. A registered one fills strVVId and a six-digit
        ' strCode, and the newest SMS to that mobile holds the code.
        Assert.Equal("该手机号没有注册", reg.SendForgetPwdCodeBySms("13100000000", strCode, strVVId))
        reg.SendForgetPwdCodeBySms(strMobile, strCode, strVVId)
        Assert.Equal(dId.ToString, strVVId)
        Assert.Matches("^\d{6}$", strCode)
        Assert.Contains(strCode, OutboxLines(strMobile).Last())
        ' The reset itself is an ordinary PassChg with the returned number.
        Assert.Equal(1, reg.PassChg(strVVId, "ENC11111111"))
        Assert.NotNull(reg.CheckVVUserPwd(strMobile, "ENC11111111", ""))
    End Sub

    <Fact>
    Public Sub ForgottenPassword_CodeByMail()
        Dim reg = NewCentre()
        Dim strMobile As String = ""
        Dim dId = Register(reg, strMobile)
        Dim strMail = reg.GetVVUserInfoByVVId(Nothing, dId.ToString).VVUSERS(0).VV_MAIL
        Dim strCode As String = "", strVVId As String = ""
        Assert.Equal("该邮箱没有注册", reg.SendForgetPwdCodeByMail("none@shop.example", strCode, strVVId))
        ' The mail files listed before and after the send are compared, so only the mail from this
        ' send is read.
        Dim before = WebServers.MailFiles()
        reg.SendForgetPwdCodeByMail(strMail, strCode, strVVId)
        Assert.Equal(dId.ToString, strVVId)
        Dim newFiles = WebServers.MailFiles().Except(before).ToArray()
        Assert.Single(newFiles)
        Dim text = MailText(newFiles(0))
        Assert.Contains(strMail, text)
        Assert.Contains("密码重设验证码:" & strCode, text)
    End Sub

    <Fact>
    Public Sub ReadProfile_UserInfoAndCompany()
        Dim reg = NewCentre()
        Dim strMobile As String = ""
        Dim dId = Register(reg, strMobile)
        ' A literal passed to the ByRef mobile parameter is a temporary, so that number is
        ' discarded.
        Dim other = Register(reg, "")
        Dim sql As New clsTSql
        sql.ConnToSQLServer(reg.ConnectionString)
        ' User details and a company row are written straight into the tables, so the read can be
        ' checked against known values.
        sql.ExecuteSQL("update VVUSERINFO set VV_CITY=N'杭州', VV_SEX=N'男', VV_PROTECT=0 where VV_ID=" & dId)
        sql.ExecuteSQL("insert into VVCOINFO (VV_ID, IS_SUPPLIER, CO_NAME) values (" & dId & ", 1, N'示例商行')")
        ' One read fills VVUSERS, VVUSERINFO and VVCOINFO for the one VV number.
        Dim ds = reg.GetVVUserInfoByVVId(New dsVVUserInfo, dId.ToString)
        Assert.Equal(1, ds.VVUSERS.Count)
        Assert.Equal("杭州", ds.VVUSERINFO(0).VV_CITY)
        Assert.Equal(CByte(0), ds.VVUSERINFO(0).VV_PROTECT)
        Assert.Equal("示例商行", ds.VVCOINFO(0).CO_NAME)
        Assert.Equal(CByte(1), ds.VVCOINFO(0).IS_SUPPLIER)
        ' the same DataSet read again for another user holds only that user
        reg.GetVVUserInfoByVVId(ds, other.ToString)
        Assert.Equal(other, ds.VVUSERS(0).VV_ID)
        ' registration gave it its own VVUSERINFO row, protected (VV_PROTECT unset) as before
        Assert.Equal(other, ds.VVUSERINFO.Single.VV_ID)
        Assert.True(ds.VVUSERINFO(0).IsVV_PROTECTNull)
        Assert.Equal(0, ds.VVCOINFO.Count)
    End Sub

    <Fact>
    Public Sub SmsToOneAndToMany()
        Dim reg = NewCentre()
        ' The different prefixes keep the two numbers apart, and the random suffixes separate runs
        ' that share the outbox.
        Dim m1 = "1380000" & New Random().Next(1000, 9999), m2 = "1370000" & New Random().Next(1000, 9999)
        ' The result reports how many were sent: one for a single number, two for a comma list
        ' whose trailing comma adds no recipient. m1 is in both sends, so it has two outbox lines.
        Assert.Equal("发送成功1条", reg.SendSms("到货通知", m1, 10001D, "ENC"))
        Assert.Equal("发送成功2条", reg.SendSms("促销 今天", m1 & "," & m2 & ",", 10001D, "ENC"))
        Assert.Equal(2, OutboxLines(m1).Length)
        Dim l = OutboxLines(m2).Single().Split(ControlChars.Tab)
        Assert.Equal("10001", l(1))
        Assert.Equal("促销 今天", l(3))
    End Sub

    <Fact>
    Public Sub TalkMessages_SendListDeleteOld()
        Dim reg = NewCentre()
        Dim a = Register(reg, "").ToString, b = Register(reg, "").ToString
        ' An unknown recipient gives 0.
        Assert.Equal(0, reg.SendVVTalk(a, "99999999", "无此人"))
        Assert.Equal(1, reg.SendVVTalk(a, b, "你好"))
        Assert.Equal(1, reg.SendVVTalk(b, a, "收到"))
        Assert.Equal(1, reg.SendVVTalk(a, b, "明天见"))
        ' The second argument caps the rows, newest first, so a cap of 2 starts with the last
        ' message. 0 returns all three, since b sent one and received two, and GetVVTalkCount(b)
        ' matches the two sent to b.
        Dim dt = reg.GetVVTalkList(b, 2)
        Assert.Equal(2, dt.Rows.Count)
        Assert.Equal("明天见", dt.Rows(0)("TMSG"))
        Assert.Equal(3, reg.GetVVTalkList(b, 0).Rows.Count)
        Assert.Equal(2, reg.GetVVTalkCount(b))
        Dim sql As New clsTSql
        sql.ConnToSQLServer(reg.ConnectionString)
        ' Backdating one message lets the cutoff select it. With yesterday as cutoff only that
        ' message is deleted. With a cutoff a minute ahead the remaining two go, and b then sees
        ' none, since both involve b.
        sql.ExecuteSQL("update VVTALKLIST set CRDATE='2020-01-01' where TMSG=N'你好'")
        Assert.Equal(1, reg.DeleteVVTalkList(b, Today.AddDays(-1)))
        Assert.Equal(2, reg.GetVVTalkList(a, 0).Rows.Count)
        Assert.Equal(2, reg.DeleteVVTalkList(a, Now.AddMinutes(1)))
        Assert.Equal(0, reg.GetVVTalkList(b, 0).Rows.Count)
    End Sub

    <Fact>
    Public Sub DataMail_SendListReadDelete()
        Dim reg = NewCentre()
        Dim a = Register(reg, "").ToString, b = Register(reg, "").ToString
        Dim data As New DataSet("dsSpxx")
        Dim t = data.Tables.Add("商品信息")
        t.Columns.Add("商品条码", GetType(String))
        t.Columns.Add("零售价", GetType(Decimal))
        t.Rows.Add("6901234567890", 3.5D)
        Dim mailsBefore = WebServers.MailFiles().Length
        ' Of the listed recipients only the existing one counts; the unknown number and the
        ' trailing comma add nothing. The send writes one mail file.
        Assert.Equal(1, reg.SendDMail(a, b & ",99999999,", data, clsTVVReg.DMailType.T_DM_Spxx, "新品"))
        Assert.Equal(mailsBefore + 1, WebServers.MailFiles().Length)
        Dim ds As New dsDmail
        ' GetDMailList fills ds with mails of the given type and returns how many it found. Asking
        ' for another type gives 0.
        Assert.Equal(0, reg.GetDMailList(ds, b, clsTVVReg.DMailType.T_DM_SpXs))
        Assert.Equal(1, reg.GetDMailList(ds, b, clsTVVReg.DMailType.T_DM_Spxx))
        ' IsSelected is a string column, holding "False" on a fresh mail.
        Assert.Equal("False", ds.DMAIL(0).IsSelected)
        Assert.Equal(CDec(a), ds.DMAIL(0).VVFROM)
        ' GetDMailData returns the sent DataSet from the list row, with its typed values intact.
        Dim got = reg.GetDMailData(ds.DMAIL(0))
        Assert.Equal(3.5D, got.Tables("商品信息").Rows(0)("零售价"))
        Assert.Equal(1, reg.DeleteDMail(ds.DMAIL(0).CZID))
        Assert.Equal(0, reg.GetDMailList(ds, b, clsTVVReg.DMailType.T_DM_Spxx))
    End Sub

    <Fact>
    Public Sub RegistrationCode_WrongCodeRefused()
        Dim reg As New clsTVVReg
        ' The code is the same for the same product and edition and changes with the edition. It
        ' is four hyphen-joined groups of four characters from A-Z and 2-9.
        Dim strSqm = reg.GetSQM("SSSM", "普及版")
        Assert.Matches("^([A-Z2-9]{4}-){3}[A-Z2-9]{4}$", strSqm)
        Assert.Equal(strSqm, reg.GetSQM("SSSM", "普及版"))
        Assert.NotEqual(strSqm, reg.GetSQM("SSSM", "尊贵版"))
        Assert.NotEqual(reg.getSQMName("SSSM", "普及版"), reg.GetZCMName("SSSM", "普及版"))
        ' An empty string and the registration code itself are refused. Random(7) gives the same
        ' random bytes on every run, and their base64 form is refused too.
        Assert.False(reg.IsSoftRegByZcmV2("SSSM", "普及版", ""))
        Assert.False(reg.IsSoftRegByZcmV2("SSSM", "普及版", strSqm))
        Assert.False(reg.IsSoftRegByZcmV2("SSSM", "普及版", Convert.ToBase64String(New Byte(255) {})))
        Dim b(255) As Byte
        Call New Random(7).NextBytes(b)
        Assert.False(reg.IsSoftRegByZcmV2("SSSM", "普及版", Convert.ToBase64String(b)))
    End Sub

    <Fact>
    Public Sub GradeUpAfterSalesAndSpendRecorded()
        Dim reg = NewCentre()
        Dim a = Register(reg, "").ToString
        ' With 60 added, GRADE stays 0 and REMAIN is 39. Adding those 39 raises GRADE to 1 and
        ' sets REMAIN to 99.
        Assert.Equal(1, reg.AddGrade(a, 60))
        Dim row = reg.GetVVUserInfoByVVId(Nothing, a).VVUSERS(0)
        Assert.Equal(CShort(0), row.GRADE)
        Assert.Equal(CShort(39), row.REMAIN)
        reg.AddGrade(a, 39)
        row = reg.GetVVUserInfoByVVId(Nothing, a).VVUSERS(0)
        Assert.Equal(CShort(1), row.GRADE)
        Assert.Equal(CShort(99), row.REMAIN)
        ' Two VV numbers in the list, trailing comma aside, show up as SPCOUNT 2 in the first row
        ' of the spend list.
        Assert.Equal(1, reg.AddSpends_DMailSpxx(a, "10001,10002,"))
        Dim dt = reg.GetVVSpendList(a)
        Assert.Equal(2, CInt(dt.Rows(0)("SPCOUNT")))
    End Sub
End Class
