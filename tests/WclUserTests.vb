Imports System.IO
Imports System.Reflection
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports bizSpxx.pub
Imports PCLASS_B001.pub
Imports wclUser
Imports Xunit

''' <summary>
''' wclUser: each dialog driven through its own controls and handlers (the form is shown, its
''' boxes filled, its buttons clicked) with a business object over the SQL Server stand-in (a local
''' database and a user-centre database of the test's own), the SOAP (SMS) stand-in and the SMTP sink.
''' Message boxes the forms and the business layer raise are closed by MsgBoxCatcher, which keeps
''' their texts. The class shares the collection of the other tests that write the test assembly's
''' .config (NConnectionString, SqlServerAddr), so those never run at the same time.
''' </summary>
<Collection("bizSpxx")>
Public Class WclUserTests

#Region "helpers"

    ''' <summary>A control, tool strip item or field of a form, by its name.</summary>
    Private Shared Function Member(Of T)(o As Object, strName As String) As T
        ' Properties are looked up before fields because VB exposes a WithEvents control as a
        ' property under its declared name. Any other member falls back to the field. A name that
        ' matches neither makes GetField return Nothing, and the call then throws, which fails the
        ' test.
        Const bf = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p = o.GetType.GetProperty(strName, bf)
        If p IsNot Nothing Then Return CType(p.GetValue(o), T)
        Return CType(o.GetType.GetField(strName, bf).GetValue(o), T)
    End Function

    Private Shared Sub SetText(f As Form, strName As String, strText As String)
        ' Setting Text raises the control's TextChanged handlers, as typing would, so any checks
        ' the form runs on edits also run here.
        Member(Of Control)(f, strName).Text = strText
    End Sub

    ''' <summary>Clicks a button (its OnClick, so the form's Handles run as on a real click) or a menu item.</summary>
    Private Shared Sub Click(f As Form, strName As String)
        ' A ToolStripItem is not a Control, so menu and status items are clicked through
        ' PerformClick. Buttons instead get the protected Control.OnClick called by reflection,
        ' which raises Click and runs the form's own handlers.
        Dim o As Object = Member(Of Object)(f, strName)
        If TypeOf o Is ToolStripItem Then
            CType(o, ToolStripItem).PerformClick()
        Else
            GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(o, New Object() {EventArgs.Empty})
        End If
        ' Lets queued window messages (closing, repainting, posted calls) run before the caller's
        ' assertions read the form.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Requires the form to have a public field named sBiz. It is set before Show, so the form's
    ''' Load handler already sees the business object. The form is modeless; callers dispose it
    ''' through Using.
    ''' </summary>
    Private Shared Function Show(Of TF As {Form, New})(sBiz As clsTBizSpxx) As TF
        Dim f As New TF
        f.GetType.GetField("sBiz").SetValue(f, sBiz)
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' A business object as the launcher builds it, over a fresh local database (stored through the
    ''' local config as frmDBSetup does) and a fresh user centre on the stand-ins.
    ''' </summary>
    Private Shared Function NewBiz(dt As EnumDbType) As clsTBizSpxx
        ' Each call makes new database names, so no test sees another's users, talks or
        ' parameters.
        Dim sBiz As New clsTBizSpxx(dt)
        ' SqlServerAddr lives in the .config that the tests share, so it is cleared first, in case
        ' another test changed it.
        sBiz.sConfig.SetConfigValue("SqlServerAddr", "")
        With sBiz.sUserMod.sVVUser
            .ConnectionString = TestServers.ConnectionString(TestServers.NewDatabaseName("usr"))
            .SmsUrl = WebServers.SoapUrl("s_Sms.asmx")
            .SmtpServer = "127.0.0.1"
            .SmtpPort = WebServers.SmtpPort
            ' The user-centre database is created before the local connection is written, so
            ' accounts can be registered through sVVUser as soon as NewBiz returns.
            .CreateUserCenterDb()
        End With
        ' Stored encrypted through sEncry, the same form the DB setup test later reads back with
        ' DecryptString.
        sBiz.sConfig.SetConfigValue("NConnectionString", sBiz.sEncry.EncryptString(TestServers.ConnectionString(TestServers.NewDatabaseName("wcl"))))
        sBiz.bizInitLocalCsbAndDb()
        Return sBiz
    End Function

    ''' <summary>
    ''' Keeps the plain password so tests can type it into forms and compare sSafe.EnCrypt of it
    ''' with the stored value.
    ''' </summary>
    Private Class TUser
        Public Id, Name, Mobile, Mail, Pwd As String
    End Class

    Private Shared ReadOnly rnd As New Random
    ''' <summary>
    ''' Returns n random decimal digits, leading zeros included (Next's upper bound 10 is
    ''' exclusive). For example, "139" &amp; Digits(8) gives an 11-digit mobile such as 13904718823.
    ''' </summary>
    Private Shared Function Digits(n As Integer) As String
        Dim sb As New StringBuilder
        For i = 1 To n
            sb.Append(rnd.Next(0, 10))
        Next
        Return sb.ToString
    End Function

    ''' <summary>A VV account with a known password, added through the user centre.</summary>
    Private Shared Function AddUser(sBiz As clsTBizSpxx, Optional strPwd As String = "pw123456") As TUser
        ' The first 8 hex characters of a dash-free GUID keep the name and mail unique between
        ' tests and runs, e.g. name "u3fa91c0d".
        Dim tag = Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim u As New TUser With {.Name = "u" & tag, .Mobile = "139" & Digits(8), .Mail = tag & "@shop.example", .Pwd = strPwd}
        Dim strRet As String = ""
        ' The password goes in both plain and encrypted. The returned id is turned into a string,
        ' and "0" means no account was made; strRet receives the user centre's message.
        u.Id = sBiz.sUserMod.sVVUser.RegVVUser(u.Name, u.Mobile, u.Mail, "", strPwd, sBiz.sSafe.EnCrypt(strPwd), "1.0", strRet).ToString
        Assert.NotEqual("0", u.Id)
        Return u
    End Function

    Private Shared Sub Login(sBiz As clsTBizSpxx, u As TUser)
        Dim iRetry As Integer = 0
        ' Logs in without a dialog (the Nothing arguments). iRetry is passed ByRef starting at 0.
        ' After OK, later dialogs act as this user.
        Assert.Equal(DialogResult.OK, sBiz.bizUserIsPwdChkPassed(Nothing, Nothing, "0", u.Name, u.Pwd, False, False, False, False, iRetry, "1.0"))
    End Sub

    ''' <summary>
    ''' Shows a login modally, as the launcher does, then (after setup) types the user and a wrong password and
    ''' clicks OK, then the right password and OK. Returns the dialog's result; bStayedOpen tells whether the
    ''' dialog was still open after the wrong password.
    ''' </summary>
    Private Shared Function WrongThenRight(f As Form, sBiz As clsTBizSpxx, strUser As String, strPwd As String, ByRef bStayedOpen As Boolean, Optional setup As Action = Nothing) As DialogResult
        ' One step a tick (the modal loop closes the dialog between ticks), none while a message box is open.
        Dim tmr As New Timer With {.Interval = 300}, bOpen As Boolean, iStep As Integer
        ' The timer runs on the UI thread inside ShowDialog's modal loop. Stopping it first means
        ' a tick that opens a message box cannot be re-entered by the next tick; it is restarted
        ' only after the step ends.
        AddHandler tmr.Tick, Sub()
                                 tmr.Stop()
                                 iStep += 1
                                 If iStep = 1 Then
                                     If setup IsNot Nothing Then setup()
                                     SetText(f, "cbxUser", strUser)
                                     SetText(f, "txtPass", "wrong")
                                     Click(f, "btnOK")
                                 ElseIf iStep = 2 Then
                                     bOpen = f.Visible
                                     SetText(f, "txtPass", strPwd)
                                     Click(f, "btnOK")
                                 Else
                                     ' Third tick. A dialog still open after the right password is
                                     ' ended with Abort, so a failed login returns instead of
                                     ' hanging. Once the dialog has closed this does nothing, and
                                     ' the timer is not restarted.
                                     If f.Visible Then f.DialogResult = DialogResult.Abort
                                     Return
                                 End If
                                 tmr.Start()
                             End Sub
        ' Set by reflection before ShowDialog, as Show does. The caller creates the form itself so
        ' that its setup action can refer to it.
        f.GetType.GetField("sBiz").SetValue(f, sBiz)
        tmr.Start()
        ' OK when the form closed itself after the right password; Abort when the third tick had
        ' to close it.
        WrongThenRight = f.ShowDialog()
        bStayedOpen = bOpen
    End Function

    Private Shared Function StoredPwd(sBiz As clsTBizSpxx, u As TUser) As String
        ' Reads VV_PWD of the first returned row. Tests compare it with sSafe.EnCrypt of the
        ' expected plain password.
        Return sBiz.sUserMod.sVVUser.GetVVUserInfoByVVId(Nothing, u.Id).VVUSERS(0).VV_PWD
    End Function

    ''' <summary>The texts of the SMS messages sent to a mobile (outbox: one tab-separated line per receiver).</summary>
    Private Shared Function SmsTo(strMobile As String) As String()
        ' Before the first SMS of the run the outbox does not exist, so the result is empty.
        If Not File.Exists(WebServers.SmsOutbox) Then Return New String() {}
        ' The outbox is shared by every test in the run, so lines are filtered on the third
        ' tab-separated field, the receiver. Whole lines are returned, so callers search the
        ' message text within them.
        Return File.ReadAllLines(WebServers.SmsOutbox, Encoding.UTF8).Where(Function(l) l.Split(ControlChars.Tab)(2) = strMobile).ToArray()
    End Function

    ''' <summary>The mails received so far, base64 bodies decoded.</summary>
    Private Shared Function MailTexts() As String()
        Return WebServers.MailFiles().Select(Function(fn)
                                                  Dim raw = File.ReadAllText(fn)
                                                  Dim sb As New StringBuilder(raw)
                                                  ' The pattern matches the base64 header, any further
                                                  ' header lines of that part, a blank line, then the
                                                  ' encoded block. Line breaks are removed before
                                                  ' decoding. The raw mail is kept as well, so a
                                                  ' search finds the recipient address in the headers
                                                  ' and the code in the decoded body.
                                                  For Each m As Match In Regex.Matches(raw, "Content-Transfer-Encoding:\s*base64\s*\r?\n(?:[^\r\n]+\r?\n)*\r?\n([A-Za-z0-9+/=\r\n]+)", RegexOptions.IgnoreCase)
                                                      sb.Append(Encoding.UTF8.GetString(Convert.FromBase64String(m.Groups(1).Value.Replace(vbCr, "").Replace(vbLf, ""))))
                                                  Next
                                                  Return sb.ToString
                                              End Function).ToArray()
    End Function
#End Region

    <Fact>
    Public Sub DbSetup_RefusesBlankPassword_TestsAndStoresConnection()
        Dim sBiz = NewBiz(EnumDbType.Lx_Local)
        Dim strDb = TestServers.NewDatabaseName("set")
        Using mc As New MsgBoxCatcher, f = Show(Of frmDBSetup)(sBiz)
            SetText(f, "txtServer", TestServers.SqlServer)
            SetText(f, "txtDbName", strDb)
            SetText(f, "txtUser", "sa")
            ' A single space counts as no password: the form shows its message and does not close
            ' with OK.
            SetText(f, "txtPasswd", " ")
            Click(f, "OK_Button")
            Assert.True(mc.Has("请输入数据库用户密码"))
            Assert.NotEqual(DialogResult.OK, f.DialogResult)

            ' With a non-blank password the connection test passes and the dialog closes with OK.
            SetText(f, "txtPasswd", "stub")
            Click(f, "OK_Button")
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
        ' The tested connection is stored for the next start, the business object now works on that
        ' database, and the dialog's fields are kept there.
        Assert.Contains(strDb, sBiz.sEncry.DecryptString(sBiz.sConfig.GetConfigValue("NConnectionString")))
        ' The new database holds a row in 参数表 whose CS_Memo is the database name.
        Using cnn As New SqlClient.SqlConnection(TestServers.ConnectionString(strDb))
            cnn.Open()
            Dim cmd As New SqlClient.SqlCommand("SELECT COUNT(*) FROM 参数表 WHERE CS_Memo=@M", cnn)
            cmd.Parameters.AddWithValue("@M", strDb)
            Assert.True(CInt(cmd.ExecuteScalar()) > 0)
        End Using
        ' A second dialog on the same business object shows the server and database just stored.
        Using f = Show(Of frmDBSetup)(sBiz)
            Assert.Equal(TestServers.SqlServer, Member(Of Control)(f, "txtServer").Text)
            Assert.Equal(strDb, Member(Of Control)(f, "txtDbName").Text)
        End Using

        ' 使用测试数据中心: the connection predefined as NSSMTESTDB in the remote parameters is stored as it is.
        Dim strTestConn = sBiz.sEncry.EncryptString(TestServers.ConnectionString(TestServers.NewDatabaseName("tdc")))
        ' GCSB is created in the user-centre database, holding only the NSSMTESTDB row with the
        ' encrypted connection.
        Using cnn As New SqlClient.SqlConnection(sBiz.sUserMod.sVVUser.ConnectionString)
            cnn.Open()
            Call New SqlClient.SqlCommand("CREATE TABLE GCSB (CS_ParaCode varchar(50) NOT NULL PRIMARY KEY, CS_Memo varchar(2000) NULL)", cnn).ExecuteNonQuery()
            Dim cmd As New SqlClient.SqlCommand("INSERT INTO GCSB (CS_ParaCode, CS_Memo) VALUES ('NSSMTESTDB', @M)", cnn)
            cmd.Parameters.AddWithValue("@M", strTestConn)
            cmd.ExecuteNonQuery()
        End Using
        ' Asserted first, so a failure here shows the business object is not ready, rather than
        ' surfacing as a dialog failure.
        Assert.True(sBiz.IsDbReady)
        Using mc As New MsgBoxCatcher, f = Show(Of frmDBSetup)(sBiz)
            Member(Of CheckBox)(f, "CheckBox1").Checked = True
            Assert.False(Member(Of Control)(f, "txtServer").Enabled)
            ' unticked, the own server is back and can be edited
            Member(Of CheckBox)(f, "CheckBox1").Checked = False
            Assert.True(Member(Of Control)(f, "txtServer").Enabled)
            Assert.Equal(TestServers.SqlServer, Member(Of Control)(f, "txtServer").Text)
            Member(Of CheckBox)(f, "CheckBox1").Checked = True
            Click(f, "OK_Button")
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
        ' The exact encrypted text from GCSB is stored, not a re-encrypted copy.
        Assert.Equal(strTestConn, sBiz.sConfig.GetConfigValue("NConnectionString"))
    End Sub

    <Fact>
    Public Sub WLogin_CountsWrongPassword_LogsInAsCashierAndRemembersIt()
        Dim sBiz = NewBiz(EnumDbType.Lx_Local)
        Dim u = AddUser(sBiz)
        Using mc As New MsgBoxCatcher, f = Show(Of WLogin)(sBiz)
            SetText(f, "cbxUser", u.Name)
            SetText(f, "txtPass", "wrong")
            Member(Of RadioButton)(f, "rbtFront").Checked = True
            Click(f, "btnOK")
            ' A wrong password leaves the dialog open (DialogResult None). The message gives the
            ' retries left, 2 after the first failure.
            Assert.Equal(DialogResult.None, f.DialogResult)
            Assert.True(mc.Has("还可以重试2次"))
            SetText(f, "txtPass", u.Pwd)
            Click(f, "btnOK")
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
        ' rbtFront selects ShowWssmPos.
        Assert.Equal(EnumAppType.ShowWssmPos, sBiz.AppType)
        Assert.Equal(u.Id, sBiz.sUserMod.gVVUserID)
        ' A new dialog restores the last user name and the rbtFront choice.
        Using f = Show(Of WLogin)(sBiz)
            Assert.Equal(u.Name, Member(Of Control)(f, "cbxUser").Text)
            Assert.True(Member(Of RadioButton)(f, "rbtFront").Checked)
        End Using
    End Sub

    <Fact>
    Public Sub NLogin_BackOfficeLoginOpensNssmSystem()
        Dim sBiz = NewBiz(EnumDbType.Lx_Ncc)
        Dim u = AddUser(sBiz)
        Using mc As New MsgBoxCatcher, f = Show(Of NLogin)(sBiz)
            ' Logs in by mobile number rather than by name.
            SetText(f, "cbxUser", u.Mobile)
            SetText(f, "txtPass", u.Pwd)
            Member(Of RadioButton)(f, "rbtBack").Checked = True
            Click(f, "btnOK")
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
        ' rbtBack selects ShowNssmSystem.
        Assert.Equal(EnumAppType.ShowNssmSystem, sBiz.AppType)
        Assert.Equal(u.Id, sBiz.sUserMod.gVVUserID)
    End Sub

    <Fact>
    Public Sub SLogin_EditionChoiceSetsAppTypeAndIsRemembered()
        Dim sBiz = NewBiz(EnumDbType.Lx_Ssn)
        Dim u = AddUser(sBiz)
        Dim bOpen As Boolean
        Using mc As New MsgBoxCatcher, f As New SLogin
            ' SLogin is driven modally through WrongThenRight. The user is typed as the account
            ' id, and rbtVIP is ticked in setup, before the first attempt.
            Assert.Equal(DialogResult.OK, WrongThenRight(f, sBiz, u.Id, u.Pwd, bOpen, Sub() Member(Of RadioButton)(f, "rbtVIP").Checked = True))
            Assert.True(bOpen)
            Assert.True(mc.Has("还可以重试2次"))
        End Using
        Assert.Equal(EnumAppType.sfSssmVip, sBiz.AppType)
        ' A new dialog restores the VIP choice and the id typed.
        Using f = Show(Of SLogin)(sBiz)
            Assert.True(Member(Of RadioButton)(f, "rbtVIP").Checked)
            Assert.Equal(u.Id, Member(Of Control)(f, "cbxUser").Text)
        End Using
    End Sub

    <Fact>
    Public Sub WAdmLogin_ListsServersChecksNetworkAndLogsIn()
        Dim sBiz = NewBiz(EnumDbType.Lx_Local)
        Dim u = AddUser(sBiz)
        Try
            ' The values are captured inside setup, right after the server is chosen and before
            ' any login attempt, then asserted once ShowDialog has returned.
            Dim bOpen As Boolean, strNet As String = "", bOK As Boolean
            Using mc As New MsgBoxCatcher, f As New WAdmLogin
                Dim cbx = Member(Of ComboBox)(f, "cbxSrvType")
                Assert.Equal(DialogResult.OK, WrongThenRight(f, sBiz, u.Name, u.Pwd, bOpen, Sub()
                                                                                                cbx.SelectedItem = TestServers.SqlServer
                                                                                                strNet = Member(Of Control)(f, "lblNetState").Text
                                                                                                bOK = Member(Of Control)(f, "btnOK").Enabled
                                                                                            End Sub))
                Assert.Contains(TestServers.SqlServer, cbx.Items.Cast(Of Object).Select(Function(o) o.ToString))
                Assert.Equal("网络状态:正常", strNet)
                Assert.True(bOK)
                Assert.True(bOpen)
                Assert.True(mc.Has("还可以重试2次"))
            End Using
        Finally
            ' Clears SqlServerAddr in the shared .config even when an assertion fails, so later
            ' tests start with it empty, as NewBiz leaves it.
            sBiz.sConfig.SetConfigValue("SqlServerAddr", "")
        End Try
    End Sub

    <Fact>
    Public Sub MemRegV2_RegistersAccountWithSmsPassword_RefusesDuplicateName()
        Dim sBiz = NewBiz(EnumDbType.Lx_Local)
        Dim tag = Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim strMobile = "138" & Digits(8)
        Dim strVV As String
        Using mc As New MsgBoxCatcher, f = Show(Of frmMemRegV2)(sBiz)
            SetText(f, "txtName", "r" & tag)
            SetText(f, "txtMobile", strMobile)
            SetText(f, "txtEmail", tag & "@shop.example")
            Click(f, "btnSubmit")
            strVV = Member(Of Control)(f, "txtVV").Text
            ' txtVV shows "00000" when no account is made, as the duplicate case below checks. A
            ' registered account shows its id, and the submit button is then disabled.
            Assert.NotEqual("00000", strVV)
            Assert.False(Member(Of Control)(f, "btnSubmit").Enabled)
        End Using
        ' The password arrives by SMS and logs in.
        Dim sms = SmsTo(strMobile)
        ' Exactly one SMS reaches this fresh mobile: the one carrying the password.
        Assert.Single(sms)
        Dim strPwd = Regex.Match(sms(0), "密码:(\d+)").Groups(1).Value
        Assert.NotEqual("", strPwd)
        ' The new account logs in with its VV id as the user name.
        Login(sBiz, New TUser With {.Name = strVV, .Pwd = strPwd})

        ' Same name, but a new mobile and mail, so only the name clashes.
        Using mc As New MsgBoxCatcher, f = Show(Of frmMemRegV2)(sBiz)
            SetText(f, "txtName", "r" & tag)
            SetText(f, "txtMobile", "137" & Digits(8))
            SetText(f, "txtEmail", "x" & tag & "@shop.example")
            Click(f, "btnSubmit")
            Assert.True(mc.Has("用户名已被注册"))
            Assert.Equal("00000", Member(Of Control)(f, "txtVV").Text)
        End Using
    End Sub

    <Fact>
    Public Sub PassChg_RefusesMismatch_ChangesPassword()
        Dim sBiz = NewBiz(EnumDbType.Lx_Local)
        Dim u = AddUser(sBiz)
        ' Logged in first, because the dialog changes the current user's password.
        Login(sBiz, u)
        Using mc As New MsgBoxCatcher, f = Show(Of frmPassChg)(sBiz)
            SetText(f, "txtOldPass", u.Pwd)
            SetText(f, "txtPass", "new12345")
            SetText(f, "txtConfirmPass", "new54321")
            Click(f, "btnOk")
            Assert.True(mc.Has("两次输入的新密码不一致"))
            Assert.NotEqual(DialogResult.OK, f.DialogResult)
            ' After the mismatch the stored password is still the old one.
            Assert.Equal(sBiz.sSafe.EnCrypt(u.Pwd), StoredPwd(sBiz, u))

            SetText(f, "txtConfirmPass", "new12345")
            Click(f, "btnOk")
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
        Assert.Equal(sBiz.sSafe.EnCrypt("new12345"), StoredPwd(sBiz, u))
    End Sub

    <Fact>
    Public Sub PassForget_BySmsCode_RefusesWrongCode_ResetsPassword()
        Dim sBiz = NewBiz(EnumDbType.Lx_Local)
        Dim u = AddUser(sBiz)
        Using mc As New MsgBoxCatcher, f = Show(Of frmPassForget)(sBiz)
            SetText(f, "txtMobile", u.Mobile)
            Click(f, "btnSubmit")
            ' Last, because the code SMS is the latest line to this mobile in the shared outbox.
            Dim strCode = Regex.Match(SmsTo(u.Mobile).Last, "验证码:(\d+)").Groups(1).Value
            Assert.Equal(6, strCode.Length)

            ' The wrong code is chosen to differ from the real one: "111111" if the real code is
            ' "000000", otherwise "000000".
            SetText(f, "txtCheck", If(strCode = "000000", "111111", "000000"))
            Click(f, "btnCheck")
            Assert.Equal("验证码不正确", Member(Of ToolStripItem)(f, "lblTip").Text)
            Assert.Equal(sBiz.sSafe.EnCrypt(u.Pwd), StoredPwd(sBiz, u))

            SetText(f, "txtCheck", strCode)
            Click(f, "btnCheck")
            Assert.True(mc.Has("密码已成功重置为8个1"))
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
        ' The reset password is eight 1s, "11111111".
        Assert.Equal(sBiz.sSafe.EnCrypt("11111111"), StoredPwd(sBiz, u))
    End Sub

    <Fact>
    Public Sub PassForget_ByMailCode_RefusesWrongCode_ResetsPassword()
        Dim sBiz = NewBiz(EnumDbType.Lx_Local)
        Dim u = AddUser(sBiz)
        Using mc As New MsgBoxCatcher, f = Show(Of frmPassForget)(sBiz)
            SetText(f, "txtMail", u.Mail)
            Click(f, "Button1")
            Dim strCode As String = ""
            ' Mail arrives asynchronously through the SMTP process, so the Maildir is polled every
            ' 100 ms for up to 10 seconds. Filtering on the user's address skips mails from other
            ' tests.
            Dim deadline = Now.AddSeconds(10)
            Do While strCode = "" AndAlso Now < deadline
                strCode = MailTexts().Where(Function(t) t.Contains(u.Mail)).Select(Function(t) Regex.Match(t, "验证码:(\d+)").Groups(1).Value).FirstOrDefault(Function(c) c <> "")
                ' FirstOrDefault gives Nothing while no matching mail has arrived.
                If strCode Is Nothing Then strCode = ""
                If strCode = "" Then Threading.Thread.Sleep(100)
            Loop
            Assert.Equal(6, strCode.Length)

            SetText(f, "txtMailCheck", If(strCode = "000000", "111111", "000000"))
            Click(f, "btnCheck2")
            Assert.Equal("验证码不正确", Member(Of ToolStripItem)(f, "lblTip").Text)

            SetText(f, "txtMailCheck", strCode)
            Click(f, "btnCheck2")
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
        Assert.Equal(sBiz.sSafe.EnCrypt("11111111"), StoredPwd(sBiz, u))
    End Sub

    <Fact>
    Public Sub VVTalk_SendsShowsHistoryAndDeletes()
        Dim sBiz = NewBiz(EnumDbType.Lx_Local)
        Dim a = AddUser(sBiz)
        Dim b = AddUser(sBiz)
        Login(sBiz, a)
        Using mc As New MsgBoxCatcher, f = Show(Of frmVVTalk)(sBiz)
            ' The receiver is chosen by typing b's id into the list's text.
            Member(Of ToolStripComboBox)(f, "ddlVVlist").Text = b.Id
            SetText(f, "txtSend", "你好,明天到货")
            Assert.True(Member(Of Control)(f, "btnSend").Enabled)
            Click(f, "btnSend")
            Assert.Equal("", Member(Of Control)(f, "txtSend").Text)
            Assert.Contains("你好,明天到货", Member(Of Control)(f, "txtHis").Text)
            ' GetVVTalkCount counts messages stored for b in the user centre.
            Assert.Equal(1, sBiz.sUserMod.sVVUser.GetVVTalkCount(b.Id))

            ' A receiver that does not exist: nothing is sent and the text stays.
            Member(Of ToolStripComboBox)(f, "ddlVVlist").Text = "99999999"
            SetText(f, "txtSend", "丢失")
            Click(f, "btnSend")
            Assert.Equal("丢失", Member(Of Control)(f, "txtSend").Text)

            ' 删除昨日以前 keeps today's messages; 删除所有消息 removes them.
            Click(f, "删除昨日以前ToolStripMenuItem")
            Assert.Contains("你好,明天到货", Member(Of Control)(f, "txtHis").Text)
            Click(f, "删除所有消息ToolStripMenuItem")
            Assert.Equal("", Member(Of Control)(f, "txtHis").Text.Trim)
        End Using
        ' Deleting all messages also removes them from the user centre, not only from txtHis.
        Assert.Equal(0, sBiz.sUserMod.sVVUser.GetVVTalkCount(b.Id))
    End Sub

    <Fact>
    Public Sub MyInfo_ShowsLoggedInUsersAccount()
        Dim sBiz = NewBiz(EnumDbType.Lx_Local)
        Dim u = AddUser(sBiz)
        Login(sBiz, u)
        Using mc As New MsgBoxCatcher, f = Show(Of frmMyInfo)(sBiz)
            Assert.Equal(u.Id, Member(Of Control)(f, "lblVV_ID").Text)
            Assert.Equal(u.Name, Member(Of Control)(f, "lblVV_NAME").Text)
            Assert.Equal(u.Mobile, Member(Of Control)(f, "lblVV_MOBILE").Text)
            ' A freshly registered account shows 99 in lblREMAIN.
            Assert.Equal("99", Member(Of Control)(f, "lblREMAIN").Text)
        End Using
    End Sub

    <Fact>
    Public Sub MyHelp_ShowsTheAnswerOfTheChosenQuestion()
        Dim sBiz = NewBiz(EnumDbType.Lx_Local)
        Using mc As New MsgBoxCatcher, f = Show(Of frmMyHelp)(sBiz)
            Dim lst = Member(Of ListBox)(f, "lstTopic")
            Assert.True(lst.Items.Count > 1)
            ' Selecting an item raises the list's selection handlers, which fill txtAnswer.
            lst.SelectedItem = "忘记密码怎么办"
            Assert.Contains("8个1", Member(Of Control)(f, "txtAnswer").Text)
        End Using
    End Sub

    <Fact>
    Public Sub VVSpend_ListsTheUsersSpending()
        Dim sBiz = NewBiz(EnumDbType.Lx_Local)
        Dim a = AddUser(sBiz)
        Dim b = AddUser(sBiz)
        ' One spend record per user, each naming the other, so the grid must show only a's row.
        sBiz.sUserMod.sVVUser.AddSpends_DMailSpxx(a.Id, b.Id & ",")
        sBiz.sUserMod.sVVUser.AddSpends_DMailSpxx(b.Id, a.Id & ",")
        Using mc As New MsgBoxCatcher, f As New frmVVSpend
            ' The form is built by hand because gUserId, like sBiz, must be set before Load.
            f.sBiz = sBiz
            f.gUserId = a.Id
            f.Show()
            Application.DoEvents()
            Dim dgv = Member(Of DataGridView)(f, "dgvSpend")
            Assert.Equal(1, CType(dgv.DataSource, DataTable).Rows.Count)
            Assert.Equal(a.Id, CType(dgv.DataSource, DataTable).Rows(0)("VV_ID").ToString)
            Assert.Contains("1", Member(Of Control)(f, "lblCount").Text)
        End Using
    End Sub

    <Fact>
    Public Sub PayInput_ShowsRequestCode_RefusesWrongCode_SkipReturnsAbort()
        Dim sBiz = NewBiz(EnumDbType.Lx_Local)
        Dim u = AddUser(sBiz)
        Login(sBiz, u)
        ' The key is read before the dialog, so the check at the end looks under the same
        ' parameter name.
        Dim strKey = sBiz.sUserMod.sVVUser.GetZCMName(sBiz.AppInfo.sAppName, sBiz.AppInfo.sVerType)
        Using mc As New MsgBoxCatcher, f = Show(Of frmPayInput)(sBiz)
            Assert.Equal(sBiz.sUserMod.sVVUser.GetSQM(sBiz.AppInfo.sAppName, sBiz.AppInfo.sVerType), Member(Of Control)(f, "txtSqm").Text)
            SetText(f, "txtZcm", Convert.ToBase64String(New Byte(127) {}))
            Click(f, "btnOK")
            Assert.Contains("注册码不正确", Member(Of Control)(f, "lblState").Text)
            Assert.NotEqual(DialogResult.OK, f.DialogResult)
            Click(f, "btnSkip")
            Assert.Equal(DialogResult.Abort, f.DialogResult)
        End Using
        ' After a skip nothing is stored under the key, and registration still reports 0.
        Assert.Equal("", sBiz.sSpxxMod.sCsb.GetGlobalParaMemo(strKey, libSpxx.clsTCsb.EffectRange.Pubshared))
        Assert.Equal(0, sBiz.bizSoftRegCheckSsmReg().iSoftReg)
    End Sub

End Class
