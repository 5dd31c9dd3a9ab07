Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Xunit
Imports bizSpxx.pub
Imports PCLASS_B001.pub

''' <summary>
''' bizSpxx core: one test per job, calling clsTBizSpxx as the launcher and the forms do,
''' against the SQL Server stand-in (local database per test, user centre sq_jalderix).
''' </summary>
<Collection("bizSpxx")>
Public Class BizCoreTests
    Implements IDisposable

    ''' <summary>
    ''' Safety net: a message box no test expects is closed (on its own thread) instead of blocking
    ''' the run; the test then fails on its own checks.
    ''' </summary>
    Private ReadOnly tmSafety As New Threading.Timer(
        Sub(o)
            ' Every exception is swallowed because this callback runs on a thread-pool thread,
            ' where an unhandled exception would end the whole test process; a form that closes
            ' between the snapshot and the call is simply passed over.
            Try
                ' The list is a snapshot because the UI thread can change OpenForms while this
                ' pool thread walks it.
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                    ' Message boxes are found by type name. Close is posted with BeginInvoke
                    ' because a form may only be touched on the thread that owns its handle, and a
                    ' form with no handle yet is left for a later tick. The timer first fires
                    ' after 3000 ms and then every 1000 ms, so a stray box stays open about three
                    ' to four seconds.
                    If f.GetType.Name.Contains("MessageBox") AndAlso f.IsHandleCreated Then f.BeginInvoke(New MethodInvoker(AddressOf f.Close))
                Next
            Catch ex As Exception
            End Try
        End Sub, Nothing, 3000, 1000)

    ''' <summary>
    ''' xUnit makes a new instance for each test and disposes it afterwards, so each test's safety
    ''' timer stops when that test ends.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        tmSafety.Dispose()
    End Sub

    ''' <summary>
    ''' As the launcher after frmDBSetup: a new local database saved as NConnectionString, and a new
    ''' user centre on the stand-ins (the login's server choice left empty).
    ''' </summary>
    Private Shared Function NewBiz(ByVal dt As EnumDbType) As clsTBizSpxx
        ' Each call takes fresh database names from TestServers.NewDatabaseName, so tests share no
        ' local or user-centre data. The connection string is stored encrypted before clsTBizSpxx
        ' is built, which is the order DbSetup_MakesConnectionReadyAndCreatesLocalDb shows a new
        ' instance needs.
        Dim cfg As New clsTConfig
        cfg.SetConfigValue("SqlServerAddr", "")
        cfg.SetConfigValue("NConnectionString", New clsTCryptStr().EncryptString(TestServers.ConnectionString(TestServers.NewDatabaseName("bizcore"))))
        Dim biz As New clsTBizSpxx(dt)
        ' bizInitLocalCsbAndDb runs before bizDbDataCreateDb, the same order the set-up test
        ' follows before it checks that the tables exist.
        biz.bizInitLocalCsbAndDb()
        biz.bizDbDataCreateDb()
        With biz.sUserMod.sVVUser
            .ConnectionString = TestServers.ConnectionString(TestServers.NewDatabaseName("bizusr"))
            .SmsUrl = WebServers.SoapUrl("s_Sms.asmx")
            .SmtpServer = "127.0.0.1"
            .SmtpPort = WebServers.SmtpPort
        End With
        Return biz
    End Function

    ''' <summary>A VV account in the user centre; returns its VV number.</summary>
    Private Shared Function AddVVUser(ByVal biz As clsTBizSpxx, ByVal strPwd As String) As String
        ' "u" plus the first ten hex digits of a new GUID gives eleven characters, such as
        ' "u3f9a0c1b7d", and keeps names apart across tests.
        Dim strName As String = "u" & Guid.NewGuid.ToString("N").Substring(0, 10)
        ' The user-centre database named in NewBiz starts empty, so it is created before the
        ' insert. Some tests call AddVVUser twice on one biz, so this also runs on a centre that
        ' already exists.
        biz.sUserMod.sVVUser.CreateUserCenterDb()
        Using cnn As New SqlConnection(biz.sUserMod.sVVUser.ConnectionString)
            cnn.Open()
            Using cmd As New SqlCommand("INSERT INTO VVUSERS (VV_NAME, VV_PWD, VV_MOBILE, VV_MAIL, ASK1, ANS1, ASK2, ANS2, ASK3, ANS3) VALUES (@N, @P, @M, @E, '', '', '', '', '', '')", cnn)
                cmd.Parameters.AddWithValue("@N", strName)
                ' The password is stored through biz.sSafe.EnCrypt, the same call the
                ' forget-password test uses before PassChg, so Login with the plain text then
                ' passes.
                cmd.Parameters.AddWithValue("@P", biz.sSafe.EnCrypt(strPwd))
                ' "13" followed by a number from 100000000 to 999999998 gives an 11-digit mobile,
                ' for example "13" & 123456789 = "13123456789".
                cmd.Parameters.AddWithValue("@M", "13" & New Random().Next(100000000, 999999999).ToString)
                cmd.Parameters.AddWithValue("@E", strName & "@example.com")
                cmd.ExecuteNonQuery()
            End Using
            Using cmd As New SqlCommand("SELECT VV_ID FROM VVUSERS WHERE VV_NAME=@N", cnn)
                cmd.Parameters.AddWithValue("@N", strName)
                ' The new row's VV_ID is read back by name, converted with CDec and returned as
                ' text; the tests pass that text as the user to Login and compare it with the ids
                ' biz reports.
                Return CDec(cmd.ExecuteScalar()).ToString
            End Using
        End Using
    End Function

    ''' <summary>Runs act while closing every message box it opens; returns the titles closed.</summary>
    Private Shared Function CloseMessages(ByVal act As Action) As List(Of String)
        ' A Windows Forms Timer raises Tick on the thread that runs act. Boxes are therefore
        ' closed, 100 ms apart, only while act is pumping messages, as a modal message box does.
        ' Each caption is recorded before its box is closed.
        Dim lst As New List(Of String)
        Using tm As New Timer With {.Interval = 100}
            AddHandler tm.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                        If f.GetType.Name.Contains("MessageBox") Then
                                            lst.Add(f.Text)
                                            f.Close()
                                        End If
                                    Next
                                End Sub
            tm.Start()
            ' Once act returns, Using disposes the timer, so boxes opened later are left to the
            ' safety timer.
            act()
        End Using
        Return lst
    End Function

    ''' <summary>
    ''' Each call uses a fresh retry count of 0, a throwaway ComboBox item list, Nothing for the
    ''' first list and fixed "0" and "1.0.0" arguments; the four Boolean flags pass through
    ''' unchanged.
    ''' </summary>
    Private Shared Function Login(ByVal biz As clsTBizSpxx, ByVal strUser As String, ByVal strPwd As String, ByVal bFront As Boolean, ByVal bFre As Boolean, ByVal bNor As Boolean, ByVal bVip As Boolean) As DialogResult
        Dim iRetry As Integer = 0
        Dim users As New ComboBox
        Return biz.bizUserIsPwdChkPassed(Nothing, users.Items, "0", strUser, strPwd, bFront, bFre, bNor, bVip, iRetry, "1.0.0")
    End Function

    <Fact>
    Public Sub DbSetup_MakesConnectionReadyAndCreatesLocalDb()
        ' NConnectionString is emptied first so that a fresh clsTBizSpxx reports not ready. After
        ' set-up, instances built later report ready and read DBNAME, which shows the stored
        ' string and the parameter persist beyond the instance that wrote them.
        Dim cfg As New clsTConfig
        cfg.SetConfigValue("NConnectionString", "")
        Assert.False(New clsTBizSpxx(EnumDbType.Lx_Local).bizIsDbConnectReady())

        Dim strConn As String = TestServers.ConnectionString(TestServers.NewDatabaseName("bizcore"))
        Dim biz As New clsTBizSpxx(EnumDbType.Lx_Local)
        biz.sConfig.SetConfigValue("NConnectionString", biz.sEncry.EncryptString(strConn))
        biz.bizInitLocalCsbAndDb()
        biz.bizDbDataCreateDb()
        biz.sSpxxMod.sCsb.InsertGlobalParaMemo("DBNAME", "demo")

        Assert.True(New clsTBizSpxx(EnumDbType.Lx_Local).bizIsDbConnectReady())
        Dim sql As New clsTSql
        sql.ConnToSQLServer(strConn)
        ' Each table must exist after bizDbDataCreateDb; the name is passed as the assert message,
        ' so a failure names the missing table.
        For Each strTable As String In {"商品信息", "库存信息", "POS销售单", "POS销售商品", "参数表", "操作信息表", "HYXX", "VVRIGHT"}
            Assert.True(sql.IsExistTable(strTable), strTable)
        Next
        Assert.Equal("demo", New clsTBizSpxx(EnumDbType.Lx_Local).sSpxxMod.sCsb.GetGlobalParaMemo("DBNAME"))
    End Sub

    <Fact>
    Public Sub Login_SetsEditionAndLaunchTarget_AndIsOfferedNextTime()
        Dim biz As clsTBizSpxx = NewBiz(EnumDbType.Lx_Ssn)
        Dim strVVId As String = AddVVUser(biz, "pw1")
        ' Only the last flag is set here, and the asserts that follow expect the login to record
        ' that edition and launch target along with the VV id.
        Assert.Equal(DialogResult.OK, Login(biz, strVVId, "pw1", False, False, False, True))
        Assert.Equal(EnumAppType.sfSssmVip, biz.AppType)
        Assert.Equal(EnumAppType.ShowSssmConsole, biz.AppType)
        Assert.Equal(strVVId, biz.sUserMod.gVvUserInfo.VV_ID.ToString)

        ' biz2 does not come from NewBiz and gets only the user-centre connection, so the defaults
        ' it returns reflect what the first login left behind: the same id, VIP checked, front
        ' unchecked, and the id offered in the list.
        Dim biz2 As New clsTBizSpxx(EnumDbType.Lx_Ssn)
        biz2.sUserMod.sVVUser.ConnectionString = biz.sUserMod.sVVUser.ConnectionString
        Dim users As New ComboBox
        Dim rlt As clsTResult.rltLoginInfo = biz2.bizUserGetDefaultValues(Nothing, users.Items)
        Assert.Equal(strVVId, rlt.strVVUserID)
        Assert.True(rlt.bVipChecked)
        Assert.False(rlt.bFrontChecked)
        Assert.Contains(CObj(strVVId), users.Items.Cast(Of Object).ToList)

        ' With the first and third flags set instead, the same user now lands on ShowSssmPos.
        Assert.Equal(DialogResult.OK, Login(biz2, strVVId, "pw1", True, False, True, False))
        Assert.Equal(EnumAppType.ShowSssmPos, biz2.AppType)
    End Sub

    <Fact>
    Public Sub WrongPassword_IsCountedAndEndsTheLoginAfterThreeTries()
        Dim biz As clsTBizSpxx = NewBiz(EnumDbType.Lx_Local)
        Dim strVVId As String = AddVVUser(biz, "right")
        Dim users As New ComboBox
        ' iRetry carries over between calls and the test reads it afterwards. Three wrong
        ' passwords count it up to 3; the first two calls return None and the third returns Abort.
        ' Each try shows one box, hence three closed titles, and no user info is set.
        Dim iRetry As Integer = 0
        Dim results As New List(Of DialogResult)
        Dim msgs As List(Of String) = CloseMessages(Sub()
                                                        For i As Integer = 1 To 3
                                                            results.Add(biz.bizUserIsPwdChkPassed(users.Items, users.Items, "0", strVVId, "wrong", False, False, False, False, iRetry, "1.0"))
                                                        Next
                                                    End Sub)
        Assert.Equal({DialogResult.None, DialogResult.None, DialogResult.Abort}, results.ToArray)
        Assert.Equal(3, iRetry)
        Assert.Equal(3, msgs.Count)
        Assert.Null(biz.sUserMod.gVvUserInfo)
    End Sub

    <Fact>
    Public Sub AdminLogin_NeedsTheAdminRight()
        Dim biz As clsTBizSpxx = NewBiz(EnumDbType.Lx_Ssn)
        Dim strAdm As String = AddVVUser(biz, "a")
        Dim strUser As String = AddVVUser(biz, "b")
        Dim ds As New libSpxx.dsVVRight
        Dim row As libSpxx.dsVVRight.VVRIGHTRow = ds.VVRIGHT.NewVVRIGHTRow
        ' Only the admin gets a VVRIGHT row, with RIGHT0 and RIGHT1 set to 1. The row is added to
        ' its DataSet table before InsertVVRight writes it.
        row.VV_ID = CDec(strAdm) : row.VV_NAME = "adm" : row.RIGHT0 = 1 : row.RIGHT1 = 1
        ds.VVRIGHT.AddVVRIGHTRow(row)
        biz.sSpxxMod.sSpxx.InsertVVRight(row)

        Dim users As New ComboBox
        Dim iRetry As Integer = 0
        Dim r As DialogResult
        ' r is assigned inside the lambda because CloseMessages takes an Action and returns only
        ' titles. The user without the right gets None after one closed box, and the admin, asked
        ' with no box expected, gets OK.
        CloseMessages(Sub() r = biz.bizUserIsPwdChkAdmPassed(Nothing, users.Items, "0", strUser, "b", False, False, False, False, iRetry, "1.0"))
        Assert.Equal(DialogResult.None, r)
        Assert.Equal(DialogResult.OK, biz.bizUserIsPwdChkAdmPassed(Nothing, users.Items, "0", strAdm, "a", False, False, False, False, iRetry, "1.0"))
    End Sub

    <Fact>
    Public Sub ChangePassword_NewPasswordLogsIn()
        Dim biz As clsTBizSpxx = NewBiz(EnumDbType.Lx_Local)
        Dim strVVId As String = AddVVUser(biz, "old")
        Assert.Equal(DialogResult.OK, Login(biz, strVVId, "old", False, False, False, False))
        Dim i As Integer
        ' The old password, the new one and its confirmation are passed; a positive result means a
        ' change, and the second Login with "new1" proves it took effect.
        CloseMessages(Sub() i = biz.bizUserChangePassword("old", "new1", "new1"))
        Assert.True(i > 0)
        Assert.Equal(DialogResult.OK, Login(biz, strVVId, "new1", False, False, False, False))
    End Sub

    Private Shared Function NewMobile() As String
        ' The seed comes from a new GUID's hash, so two numbers made within the same clock tick
        ' still differ, which default-seeded Random instances on .NET Framework and Mono do not
        ' ensure.
        Return "13" & New Random(Guid.NewGuid.GetHashCode).Next(100000000, 999999999).ToString
    End Function

    Private Shared Function SmsTo(ByVal strMobile As String) As String
        For Each strLine As String In IO.File.ReadAllLines(WebServers.SmsOutbox)
            Dim parts() As String = strLine.Split(ChrW(9))
            If parts.Length >= 4 AndAlso parts(2) = strMobile Then Return parts(3)
        Next
        Return ""
    End Function

    <Fact>
    Public Sub RegisterVVAccount_PasswordBySmsLogsIn()
        Dim biz As clsTBizSpxx = NewBiz(EnumDbType.Lx_Local)
        Dim strName As String = "r" & Guid.NewGuid.ToString("N").Substring(0, 10)
        Dim strMobile As String = NewMobile()
        Dim rlt As clsTResult.rltUserReg = biz.bizUserRegByValues(strName, strMobile, strName & "@example.com", "qq123", "1.0")
        ' A false bSubmitEnable is what this test takes as success; strReturn is passed as the
        ' message so a failure shows why.
        Assert.False(rlt.bSubmitEnable, rlt.strReturn)
        Assert.True(CDec(rlt.strVVID) > 0)
        Dim strSms As String = SmsTo(strMobile)
        Assert.Contains(rlt.strVVID, strSms)
        ' The password is the run of digits after "密码:" in the SMS. Eight digits are expected, and
        ' the login uses the name rather than the VV number, then checks that the logged-in id is
        ' the new one.
        Dim strPwd As String = System.Text.RegularExpressions.Regex.Match(strSms, "密码:(\d+)").Groups(1).Value
        Assert.Equal(8, strPwd.Length)
        Assert.Equal(DialogResult.OK, Login(biz, strName, strPwd, False, False, False, False))
        Assert.Equal(rlt.strVVID, biz.sUserMod.gVVUserID)
    End Sub

    <Fact>
    Public Sub ForgetPassword_CodeBySmsAndMail_ResetLogsIn()
        Dim biz As clsTBizSpxx = NewBiz(EnumDbType.Lx_Local)
        Dim strVVId As String = AddVVUser(biz, "lost")
        Dim row As libUser.dsVVUserInfo.VVUSERSRow = biz.sUserMod.sVVUser.GetVVUserInfoByVVId(Nothing, strVVId).VVUSERS(0)

        Dim strCode As String = "", strId As String = ""
        Dim rltSms As clsTResult.rltSmsSend = biz.bizHelpSendForgetPwdMobile(row.VV_MOBILE, strCode, strId)
        Assert.Equal(strVVId, strId)
        Assert.Equal(6, strCode.Length)
        Assert.Contains(strCode, SmsTo(row.VV_MOBILE))
        Assert.Contains("发送成功", rltSms.strReturn)

        ' Mail files are counted before and after, so exactly one new file shows that the mail
        ' variant sent one message.
        Dim mailsBefore As Integer = WebServers.MailFiles().Length
        Dim strCode2 As String = "", strId2 As String = ""
        biz.bizHelpSendForgetPwdMail(row.VV_MAIL, strCode2, strId2)
        Assert.Equal(strVVId, strId2)
        Assert.Equal(mailsBefore + 1, WebServers.MailFiles().Length)

        ' frmPassForget: the code checks, the password becomes eight 1s
        Assert.True(biz.sUserMod.sVVUser.PassChg(strId2, biz.sSafe.EnCrypt("11111111")) > 0)
        ' The reset password "11111111" must now log in for the same VV number.
        Assert.Equal(DialogResult.OK, Login(biz, strVVId, "11111111", False, False, False, False))
    End Sub

    <Fact>
    Public Sub UserRight_NewUserIsAddedWithoutRightsAndStopped()
        Dim biz As clsTBizSpxx = NewBiz(EnumDbType.Lx_Ssn)
        Dim strAdm As String = AddVVUser(biz, "a")
        Dim strUser As String = AddVVUser(biz, "b")
        Dim ds As New libSpxx.dsVVRight
        Dim row As libSpxx.dsVVRight.VVRIGHTRow = ds.VVRIGHT.NewVVRIGHTRow
        row.VV_ID = CDec(strAdm) : row.VV_NAME = "adm" : row.RIGHT0 = 1 : row.RIGHT1 = 1
        ds.VVRIGHT.AddVVRIGHTRow(row)
        biz.sSpxxMod.sSpxx.InsertVVRight(row)
        ' With EnableRight set to "YES" in the Local range, a user without a right row fails
        ' bizIsUserRightPassed, is then given a row, and still has no admin right, while the admin
        ' passes. bPassed starts True, so False can only come from the call.
        biz.sSpxxMod.sCsb.InsertGlobalParaMemo("EnableRight", "YES", libSpxx.clsTCsb.EffectRange.Local)

        Assert.Equal(DialogResult.OK, Login(biz, strUser, "b", False, False, True, False))
        Dim bPassed As Boolean = True
        CloseMessages(Sub() bPassed = biz.bizIsUserRightPassed())
        Assert.False(bPassed)
        Assert.True(biz.sSpxxMod.sSpxx.IsExistVVRightByVVId(strUser))
        Assert.False(biz.sSpxxMod.sSpxx.CheckVVAdminRightByVVId(strUser))

        Assert.Equal(DialogResult.OK, Login(biz, strAdm, "a", False, False, True, False))
        Assert.True(biz.bizIsUserRightPassed())
    End Sub

    <Fact>
    Public Sub GoodsLibrary_CategoryTreeCountsAndGoodsOfACategory()
        Dim biz As clsTBizSpxx = NewBiz(EnumDbType.Lx_Local)
        Assert.True(biz.IsDbReady)
        Dim sG As libGSpxx.Gspxx.clsTGSpxx = biz.sSpxxMod.sGSpxx
        ' The category tally is fetched once before the inserts, and that same DataSet is passed
        ' back in later for the refreshed count.
        Dim dsLbtj As libGSpxx.dsGSpxxLbtj = sG.GetRemoteSplbTj(New libGSpxx.dsGSpxxLbtj)
        Dim strLb As String = "类" & Guid.NewGuid.ToString("N").Substring(0, 6)
        Using cnn As New SqlConnection(biz.sUserMod.sVVUser.ConnectionString)
            cnn.Open()
            ' A category named "类" plus six random hex digits also prefixes the operation ids and
            ' barcodes, so the count of 2 covers only these two goods. The rows go straight into
            ' the user-centre database, which is where the goods library is read from.
            For Each strSql As String In {"INSERT INTO DICT_SPLB (SPLBID, SPLB) VALUES (@ID, @LB)",
                                          "INSERT INTO GSPXX (操作ID, 商品条码, 商品名称, 所属类别, 操作员, 点击次数) VALUES (@LB + 'a', @LB + '1', N'可乐', @LB, '1', 2)",
                                          "INSERT INTO GSPXX (操作ID, 商品条码, 商品名称, 所属类别, 操作员, 点击次数) VALUES (@LB + 'b', @LB + '2', N'雪碧', @LB, '1', 7)"}
                Using cmd As New SqlCommand(strSql, cnn)
                    cmd.Parameters.AddWithValue("@ID", CShort(New Random().Next(100, 30000)))
                    cmd.Parameters.AddWithValue("@LB", strLb)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using

        Dim tv As New TreeView
        ' The tree gets a root "所有类别" whose child nodes are keyed by category name, which is why
        ' ContainsKey finds the new category.
        sG.SetDictSplbTreeView(sG.GetRemoteDictSplb(New libGSpxx.dsGSplbSpxx), tv)
        Assert.Equal("所有类别", tv.Nodes(0).Text)
        Assert.True(tv.Nodes(0).Nodes.ContainsKey(strLb))
        dsLbtj = sG.GetRemoteSplbTj(dsLbtj)
        Assert.Equal(2, CInt(dsLbtj.VW_GSPXX_LBTJ.Select("SPLB='" & strLb & "'")(0)("DCOUNT")))
        Dim dsClick As libGSpxx.dsGSpxxClick = sG.GetGSpxxClickBySplb(New libGSpxx.dsGSpxxClick, strLb)
        ' The goods have 2 and 7 clicks, and the assert expects 雪碧 (7) before 可乐 (2), so the list
        ' must come back by click count, highest first.
        Assert.Equal({"雪碧", "可乐"}, dsClick.VW_GSPXX_CLICK.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("SPMC"))).ToArray)
    End Sub

    <Fact>
    Public Sub Talk_SentMessageShowsInTheHistory()
        Dim biz As clsTBizSpxx = NewBiz(EnumDbType.Lx_Local)
        Dim strA As String = AddVVUser(biz, "a")
        Dim strB As String = AddVVUser(biz, "b")
        Assert.Equal(DialogResult.OK, Login(biz, strA, "a", False, False, False, False))
        Assert.True(biz.bizTalkSendMsg("你好,明天到货", strB) > 0)
        Dim txtHis As New TextBox With {.Multiline = True}
        ' The history written to the TextBox must contain both the sent text and the "sender ->
        ' receiver" VV numbers.
        biz.bizTalkShowTalkHis("25", txtHis)
        Assert.Contains("你好,明天到货", txtHis.Text)
        Assert.Contains(strA & " -> " & strB, txtHis.Text)
    End Sub

    <Fact>
    Public Sub SoftReg_UnregisteredAndBadCodeBranches()
        Dim biz As clsTBizSpxx = NewBiz(EnumDbType.Lx_Ssn)
        Dim strVVId As String = AddVVUser(biz, "p")
        Assert.Equal(DialogResult.OK, Login(biz, strVVId, "p", False, False, True, False))
        Dim rlt As clsTResult.rltSoftReg = biz.bizSoftRegCheckSsmReg()
        ' With nothing registered, iSoftReg is 0, no register form is offered and the title says
        ' 未注册. A made-up code stored in the Pubshared range under the key GetZCMName gives for
        ' this app and version then makes bizSoftRegCheckPosReg set iSoftReg below 0 and offer the
        ' form.
        Assert.Equal(0, biz.AppInfo.iSoftReg)
        Assert.False(rlt.bShowRegForm)
        Assert.Contains("未注册", rlt.strFormText)

        Dim strKey As String = biz.sUserMod.sVVUser.GetZCMName(biz.AppInfo.sAppName, biz.AppInfo.sVerType)
        biz.sSpxxMod.sCsb.InsertGlobalParaMemo(strKey, "AAAA-BBBB", libSpxx.clsTCsb.EffectRange.Pubshared)
        rlt = biz.bizSoftRegCheckPosReg()
        Assert.True(biz.AppInfo.iSoftReg < 0)
        Assert.True(rlt.bShowRegForm)
    End Sub

    <Fact>
    Public Sub MainForm_AddsTabsAndReplacesTheFlowTab()
        Dim biz As New clsTBizSpxx(EnumDbType.Lx_Local)
        Using tc As New TabControl
            Dim fFlow As New Form With {.Text = "流程"}
            ' Replacing tab 0 in an empty TabControl creates that tab. Adding a child adds and
            ' selects a second tab that becomes the form's parent. Replacing tab 0 again keeps two
            ' tabs and disposes the old form.
            biz.bizMainFormReplaceChildForm(tc, 0, fFlow)
            Dim fChild As New Form With {.Text = "商品信息"}
            biz.bizMainFormAddChildForm(tc, fChild)
            Assert.Equal(2, tc.TabCount)
            Assert.Same(tc.TabPages(1), tc.SelectedTab)
            Assert.Same(tc.TabPages(1), fChild.Parent)
            Assert.Equal("商品信息", tc.TabPages(1).Text)

            Dim fMid As New Form With {.Text = "中级流程"}
            biz.bizMainFormReplaceChildForm(tc, 0, fMid)
            Assert.Equal(2, tc.TabCount)
            Assert.Same(tc.TabPages(0), fMid.Parent)
            Assert.True(fFlow.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub PosConfig_SavedSettingsLoadBack()
        Dim biz As clsTBizSpxx = NewBiz(EnumDbType.Lx_Local)
        ' The lambda builds two identical sets of controls matched by Name. Loading into the
        ' second, untouched set shows the values came from storage rather than from the controls.
        ' ckbDownSpxx was never checked, so it must load as False.
        Dim ctls = Function()
                       Return New Object() {New CheckBox With {.Name = "ckbDownSpxx"}, New CheckBox With {.Name = "cbkOpenBox"}, New CheckBox With {.Name = "cbkShowLED"},
                                            New ComboBox With {.Name = "cbxPrint"}, New ComboBox With {.Name = "cbxScreen"}, New ComboBox With {.Name = "cbxPrintType"},
                                            New TextBox With {.Name = "txtPosPrnTitle"}, New TextBox With {.Name = "txtPosPrnTail"}}
                   End Function
        Dim a() As Object = ctls()
        CType(a(1), CheckBox).Checked = True
        CType(a(2), CheckBox).Checked = True
        CType(a(4), ComboBox).Text = "COM2"
        CType(a(6), TextBox).Text = "示例商店"
        biz.bizCfgSaveLocalPosConfig(a(0), a(1), a(2), a(3), a(4), a(5), a(6), a(7))

        Dim b() As Object = ctls()
        biz.bizCfgLoadLocalPosConfig(b(0), b(1), b(2), b(3), b(4), b(5), b(6), b(7))
        Assert.False(CType(b(0), CheckBox).Checked)
        Assert.True(CType(b(1), CheckBox).Checked)
        Assert.True(CType(b(2), CheckBox).Checked)
        Assert.Equal("COM2", CType(b(4), ComboBox).Text)
        Assert.Equal("示例商店", CType(b(6), TextBox).Text)
        ' The LED box is stored as the text "True" under "cbkShowLED.Checked" in the optHandId
        ' range.
        Assert.Equal("True", biz.sSpxxMod.sCsb.GetGlobalParaMemo("cbkShowLED.Checked", libSpxx.clsTCsb.EffectRange.optHandId))
    End Sub

    <Fact>
    Public Sub DateKind_SetsTheRangeOfLastMonth()
        Dim biz As New clsTBizSpxx(EnumDbType.Lx_Local)
        Dim cbx As New ComboBox
        cbx.Items.AddRange(New Object() {"当天", "昨天", "当月", "上月", "当年", "上年", "所有"})
        Dim dtpStart As New DateTimePicker, dtpEnd As New DateTimePicker
        cbx.SelectedItem = "上月"
        biz.bizEvtDateKindChanged(cbx, dtpStart, dtpEnd)
        ' For a today of 15 March, the expected range is 1 February to 28 or 29 February, that is
        ' 1 March minus one day. In January, AddMonths(-1) moves back to December of the year
        ' before.
        Dim dFirst As Date = New Date(Today.Year, Today.Month, 1).AddMonths(-1)
        Assert.Equal(dFirst, dtpStart.Value.Date)
        Assert.Equal(dFirst.AddMonths(1).AddDays(-1), dtpEnd.Value.Date)
    End Sub

End Class
