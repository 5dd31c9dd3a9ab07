Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports PCLASS_B001.pub

Namespace pub

    ''' <summary>
    ''' 用户: login, defaults of the login forms, rights, VV registration, password change/reset
    ''' and VV talk. The VV accounts (VVUSERS) live on the remote database.
    ''' </summary>
    Partial Public Class clsTBizSpxx

        ''' <summary>密码连续错误的最多次数</summary>
        Private Const MAX_PWD_RETRY As Integer = 3

#Region "远程数据库"
        ''' <summary>
        ''' The user centre connection (sVVUser.ConnectionString), with the server chosen at the login
        ''' (SqlServerAddr of the local config) as its Data Source when one was chosen.
        ''' </summary>
        Private Sub InitRemoteConn()
            Dim strAddr As String = ""
            Try
                strAddr = sConfig.GetConfigValue("SqlServerAddr").Trim
            Catch ex As Exception
                clsTTrace.TraceError(ex)
            End Try
            If strAddr <> "" Then
                Dim b As New SqlConnectionStringBuilder(sUserMod.sVVUser.ConnectionString)
                If b.DataSource <> strAddr Then
                    b.DataSource = strAddr
                    sUserMod.sVVUser.ConnectionString = b.ConnectionString
                End If
            End If
            sSpxxMod.sGSpxx.init(sUserMod.sVVUser.ConnectionString)
            sSpxxMod.sGCsb.init(sUserMod.sVVUser.ConnectionString)
        End Sub

        ''' <summary>The user centre answers (tried with a short timeout).</summary>
        Private Function IsRemoteDbReady() As Boolean
            Try
                InitRemoteConn()
                Dim b As New SqlConnectionStringBuilder(sUserMod.sVVUser.ConnectionString)
                b.ConnectTimeout = 3
                Using cnn As New SqlConnection(b.ConnectionString)
                    cnn.Open()
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
#End Region

#Region "登录"
        ''' <summary>
        ''' 登录窗体的默认值: fills the user (and company) lists with the accounts used on this
        ''' computer and returns the last user, company, cashier/back office and edition.
        ''' </summary>
        Public Function bizUserGetDefaultValues(ByVal coItems As ComboBox.ObjectCollection, ByVal userItems As ComboBox.ObjectCollection) As clsTResult.rltLoginInfo
            Dim rlt As New clsTResult.rltLoginInfo
            Dim sCsb As libSpxx.clsTCsb = sSpxxMod.sCsb
            If Not IsNothing(userItems) Then
                For Each strUser As String In sCsb.GetVVUserRange()
                    If strUser <> "" AndAlso Not userItems.Contains(strUser) Then userItems.Add(strUser)
                Next
            End If
            If Not IsNothing(coItems) Then
                For Each strCo As String In sCsb.GetVVCoRange()
                    If strCo <> "" AndAlso Not coItems.Contains(strCo) Then coItems.Add(strCo)
                Next
            End If
            rlt.strVVUserID = sCsb.GetVVUserIdDefault()
            rlt.strVVCoID = sCsb.GetVVCoIdDefault()
            Dim iType As Integer = CInt(sCsb.GetProgramTypeDefault())
            If iType <> -1 Then
                Dim tp As EnumAppType = CType(iType, EnumAppType)
                rlt.bFrontChecked = (tp = EnumAppType.ShowWssmPos Or tp = EnumAppType.ShowNssmPos Or tp = EnumAppType.ShowSssmPos)
                rlt.bBackChecked = Not rlt.bFrontChecked
                If Not rlt.bFrontChecked Then
                    rlt.bFreChecked = (tp = EnumAppType.sfSssmFre)
                    rlt.bVipChecked = (tp = EnumAppType.sfSssmVip)
                    rlt.bNorChecked = Not (rlt.bFreChecked Or rlt.bVipChecked)
                End If
            End If
            Return rlt
        End Function

        ''' <summary>
        ''' The program type of a login: the start (DbType) picks WSSM/NSSM/SSSM, the cashier choice
        ''' picks the POS, and for SSSM back office the edition picks the menu.
        ''' </summary>
        Private Function GetAppTypeByLogin(ByVal bFront As Boolean, ByVal bFre As Boolean, ByVal bNor As Boolean, ByVal bVip As Boolean) As EnumAppType
            Select Case dtMe
                Case EnumDbType.Lx_Local
                    If bFront Then Return EnumAppType.ShowWssmPos
                    Return EnumAppType.ShowWssmSystem
                Case EnumDbType.Lx_Ncc
                    If bFront Then Return EnumAppType.ShowNssmPos
                    Return EnumAppType.ShowNssmSystem
                Case EnumDbType.Lx_Ssn
                    If bFront Then Return EnumAppType.ShowSssmPos
                    If bFre Then Return EnumAppType.sfSssmFre
                    If bVip Then Return EnumAppType.sfSssmVip
                    Return EnumAppType.sfSssmNor
                Case Else
                    Return EnumAppType.sfUnknow
            End Select
        End Function

        Private Function GetVerTypeName(ByVal tp As EnumAppType) As String
            Select Case tp
                Case EnumAppType.sfSssmFre : Return "免费版"
                Case EnumAppType.sfSssmVip : Return "尊贵版"
                Case EnumAppType.sfSssmNor : Return "普及版"
                Case EnumAppType.ShowWssmPos, EnumAppType.ShowNssmPos, EnumAppType.ShowSssmPos : Return "收银版"
                Case Else : Return "标准版"
            End Select
        End Function

        ''' <summary>
        ''' 密码检查: None keeps the login open (empty user, wrong password), Abort closes it after
        ''' MAX_PWD_RETRY wrong passwords, OK logs the user in: it sets the user, company, AppType and
        ''' edition, records the login on the VV account and keeps the defaults for the next login.
        ''' Without the network server the account last used on this computer is checked offline.
        ''' </summary>
        Public Function bizUserIsPwdChkPassed(ByVal coItems As ComboBox.ObjectCollection, ByVal userItems As ComboBox.ObjectCollection, _
                                              ByVal strCoId As String, ByVal strUserId As String, ByVal strPwd As String, _
                                              ByVal bFront As Boolean, ByVal bFre As Boolean, ByVal bNor As Boolean, ByVal bVip As Boolean, _
                                              ByRef iRetry As Integer, ByVal strProductVer As String) As DialogResult
            Return UserPwdCheck(coItems, userItems, strCoId, strUserId, strPwd, bFront, bFre, bNor, bVip, iRetry, strProductVer, False)
        End Function

        ''' <summary>管理员登录: as bizUserIsPwdChkPassed, and the user must hold the admin right.</summary>
        Public Function bizUserIsPwdChkAdmPassed(ByVal coItems As ComboBox.ObjectCollection, ByVal userItems As ComboBox.ObjectCollection, _
                                                 ByVal strCoId As String, ByVal strUserId As String, ByVal strPwd As String, _
                                                 ByVal bFront As Boolean, ByVal bFre As Boolean, ByVal bNor As Boolean, ByVal bVip As Boolean, _
                                                 ByRef iRetry As Integer, ByVal strProductVer As String) As DialogResult
            Return UserPwdCheck(coItems, userItems, strCoId, strUserId, strPwd, bFront, bFre, bNor, bVip, iRetry, strProductVer, True)
        End Function

        Private Function UserPwdCheck(ByVal coItems As ComboBox.ObjectCollection, ByVal userItems As ComboBox.ObjectCollection, _
                                      ByVal strCoId As String, ByVal strUserId As String, ByVal strPwd As String, _
                                      ByVal bFront As Boolean, ByVal bFre As Boolean, ByVal bNor As Boolean, ByVal bVip As Boolean, _
                                      ByRef iRetry As Integer, ByVal strProductVer As String, ByVal bAdmin As Boolean) As DialogResult
            strUserId = If(strUserId, "").Trim
            strCoId = If(strCoId, "").Trim
            If strCoId = "" Then strCoId = "0"
            If strUserId = "" Then
                MsgBox("请输入VV用户", MsgBoxStyle.Information, "系统提示")
                Return DialogResult.None
            End If
            If Not IsNumeric(strCoId) Then
                MsgBox("单位编号只能是数字", MsgBoxStyle.Information, "系统提示")
                Return DialogResult.None
            End If

            Dim rowUser As libUser.dsVVUserInfo.VVUSERSRow = Nothing
            Dim strPwdEnc As String = sSafe.EnCrypt(strPwd)
            If Not String.IsNullOrEmpty(strProductVer) Then AppInfo.strProductVer = strProductVer
            Try
                If IsRemoteDbReady() Then
                    rowUser = sUserMod.sVVUser.CheckVVUserPwd(strUserId, strPwdEnc, AppInfo.strProductVer)
                Else
                    rowUser = GetVVUserRowOffline(strUserId, strPwdEnc)
                End If
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                MsgBox("登录出错:" & ex.Message, MsgBoxStyle.Exclamation, "系统提示")
                Return DialogResult.None
            End Try
            Dim bPassed As Boolean = Not IsNothing(rowUser)

            If Not bPassed Then
                iRetry += 1
                If iRetry >= MAX_PWD_RETRY Then
                    MsgBox("密码错误已达" & MAX_PWD_RETRY & "次,程序将退出", MsgBoxStyle.Exclamation, "系统提示")
                    Return DialogResult.Abort
                End If
                MsgBox("用户或密码错误,还可以重试" & (MAX_PWD_RETRY - iRetry) & "次", MsgBoxStyle.Exclamation, "系统提示")
                Return DialogResult.None
            End If

            ' 登录成功
            iRetry = 0
            Dim strVVId As String = rowUser.VV_ID.ToString
            If bAdmin Then
                If sSpxxMod.sSpxx.IsExistVVAdmin() AndAlso Not sSpxxMod.sSpxx.CheckVVAdminRightByVVId(strVVId) Then
                    MsgBox("该用户没有管理员权限", MsgBoxStyle.Exclamation, "系统提示")
                    Return DialogResult.None
                End If
            End If

            sUserMod.gVvUserInfo = rowUser
            sUserMod.gVVUserID = strVVId
            sUserMod.gVvCoId = strCoId
            sSpxxMod.sSpxx.gVvCoId = strCoId
            sSpxxMod.sSpxx.gVvUserId = strVVId
            sSpxxMod.sCsb.gVvCoId = strCoId
            sSpxxMod.sCsb.gVvId = strVVId

            AppType = GetAppTypeByLogin(bFront, bFre, bNor, bVip)
            AppInfo.sVerType = GetVerTypeName(AppType)
            CountMessages()

            ' 保存默认值
            Dim sCsb As libSpxx.clsTCsb = sSpxxMod.sCsb
            sCsb.SetVVUserIdDefault(strUserId)
            sCsb.SetNewVVUserInfo(strUserId, strVVId & "|" & rowUser.VV_NAME & "|" & rowUser.VV_PWD)
            sCsb.SetProgramTypeDefault(AppType)
            If strCoId <> "0" Then
                sCsb.SetVVCoIdDefault(strCoId)
                sCsb.SetNewVVCoInfo(strCoId, strCoId)
            End If
            If Not IsNothing(userItems) AndAlso Not userItems.Contains(strUserId) Then userItems.Add(strUserId)
            If Not IsNothing(coItems) AndAlso strCoId <> "0" AndAlso Not coItems.Contains(strCoId) Then coItems.Add(strCoId)

            clsTTrace.TraceInformation("登陆", strVVId, "用户登陆:" & AppType.ToString)
            Return DialogResult.OK
        End Function

        ''' <summary>未读消息与数据邮件 of the logged-in user, shown by the POS (AppInfo.iTalkCount, iMsgCount).</summary>
        Private Sub CountMessages()
            Try
                If Not IsRemoteDbReady() Then Exit Sub
                AppInfo.iTalkCount = sUserMod.sVVUser.GetVVTalkCount(sUserMod.gVVUserID)
                Dim iMsg As Integer = 0
                For Each tp As libUser.clsTVVReg.DMailType In [Enum].GetValues(GetType(libUser.clsTVVReg.DMailType))
                    iMsg += sUserMod.sVVUser.GetDMailList(New libUser.dsDmail, sUserMod.gVVUserID, tp)
                Next
                AppInfo.iMsgCount = iMsg
            Catch ex As Exception
                clsTTrace.TraceError(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Offline check: the account info this computer kept at its last online login
        ''' ("VV_ID|VV_NAME|VV_PWD"), as a detached VVUSERS row.
        ''' </summary>
        Private Function GetVVUserRowOffline(ByVal strUserId As String, ByVal strPwdEnc As String) As libUser.dsVVUserInfo.VVUSERSRow
            Dim infos As Hashtable = sSpxxMod.sCsb.GetVVUserInfos()
            If Not infos.ContainsKey(strUserId) Then Return Nothing
            Dim parts() As String = CStr(infos(strUserId)).Split("|"c)
            If parts.Length < 3 OrElse parts(2) <> strPwdEnc Then Return Nothing
            Dim ds As New libUser.dsVVUserInfo
            Dim row As libUser.dsVVUserInfo.VVUSERSRow = ds.VVUSERS.NewVVUSERSRow
            row.VV_ID = CDec(parts(0))
            row.VV_NAME = parts(1)
            row.VV_PWD = parts(2)
            row.ASK1 = "" : row.ANS1 = "" : row.ASK2 = "" : row.ANS2 = "" : row.ASK3 = "" : row.ANS3 = ""
            ds.VVUSERS.AddVVUSERSRow(row)
            Return row
        End Function

        ''' <summary>
        ''' 权限检查 after the login: passes while rights are not switched on (EnableRight) or no
        ''' administrator exists yet. Otherwise a user without a rights row is added without rights
        ''' (a new user, who must be granted rights) and stopped, and a user without the right for
        ''' the chosen program (POS: RIGHT1, else RIGHT0) is stopped.
        ''' </summary>
        Public Function bizIsUserRightPassed() As Boolean
            Try
                Dim sp As libSpxx.clsTSpxx = sSpxxMod.sSpxx
                If sSpxxMod.sCsb.GetGlobalParaMemo("EnableRight", libSpxx.clsTCsb.EffectRange.Local) <> "YES" Then Return True
                If Not sp.IsExistVVAdmin() Then Return True
                Dim strVVId As String = sUserMod.gVVUserID
                If Not sp.IsExistVVRightByVVId(strVVId) Then
                    Dim ds As New libSpxx.dsVVRight
                    Dim row As libSpxx.dsVVRight.VVRIGHTRow = ds.VVRIGHT.NewVVRIGHTRow
                    row.VV_ID = sUserMod.gVvUserInfo.VV_ID
                    row.VV_NAME = sUserMod.gVvUserInfo.VV_NAME
                    row.CO_ID = CDec(sUserMod.gVvCoId)
                    row.RIGHT0 = 0
                    row.RIGHT1 = 0
                    ds.VVRIGHT.AddVVRIGHTRow(row)
                    sp.InsertVVRight(row)
                    MsgBox("新用户,请联系管理员分配权限", MsgBoxStyle.Information, "系统提示")
                    Return False
                End If
                Dim bPos As Boolean = (AppType = EnumAppType.ShowWssmPos Or AppType = EnumAppType.ShowNssmPos Or AppType = EnumAppType.ShowSssmPos)
                Dim bRight As Boolean
                If bPos Then
                    bRight = sp.CheckVVPosRightByVVId(strVVId)
                Else
                    bRight = sp.CheckVVAdminRightByVVId(strVVId)
                End If
                If Not bRight Then
                    MsgBox("您没有使用该模块的权限,请联系管理员", MsgBoxStyle.Information, "系统提示")
                End If
                Return bRight
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                Return False
            End Try
        End Function
#End Region

#Region "注册与密码"
        ''' <summary>
        ''' VV用户注册: a new VVUSERS account with a random 8-digit password, sent by SMS to the
        ''' mobile. Returns the new VV number; submit stays enabled only when it failed.
        ''' </summary>
        Public Function bizUserRegByValues(ByVal strName As String, ByVal strMobile As String, ByVal strMail As String, _
                                           ByVal strQqMsn As String, ByVal strProductVer As String) As clsTResult.rltUserReg
            Dim rlt As New clsTResult.rltUserReg
            Try
                Dim strPwd As String = libUser.clsTVVReg.NewDigits(8)
                Dim strReturn As String = ""
                Dim dVVId As Decimal = sUserMod.sVVUser.RegVVUser(strName, strMobile, strMail, strQqMsn, strPwd, sSafe.EnCrypt(strPwd), strProductVer, strReturn)
                If dVVId > 0 Then
                    rlt.strVVID = dVVId.ToString
                    rlt.strReturn = "注册成功,VV号:" & rlt.strVVID & ",密码已发送到手机" & strMobile.Trim & " " & strReturn
                    rlt.bSubmitEnable = False
                Else
                    rlt.strReturn = strReturn
                    rlt.bSubmitEnable = True
                End If
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                rlt.strReturn = "注册失败:" & ex.Message
                rlt.bSubmitEnable = True
            End Try
            Return rlt
        End Function

        ''' <summary>
        ''' 修改密码 of the logged-in user: the old password must match and the new one be typed
        ''' twice the same. Returns the rows changed (above 0 done).
        ''' </summary>
        Public Function bizUserChangePassword(ByVal strOldPwd As String, ByVal strNewPwd As String, ByVal strConfirmPwd As String) As Integer
            If IsNothing(sUserMod.gVvUserInfo) Then
                MsgBox("请先登录", MsgBoxStyle.Information, "系统提示")
                Return 0
            End If
            If strNewPwd.Length = 0 Then
                MsgBox("新密码不能为空", MsgBoxStyle.Information, "系统提示")
                Return 0
            End If
            If strNewPwd <> strConfirmPwd Then
                MsgBox("两次输入的新密码不一致", MsgBoxStyle.Information, "系统提示")
                Return 0
            End If
            If sSafe.EnCrypt(strOldPwd) <> sUserMod.gVvUserInfo.VV_PWD Then
                MsgBox("原密码不正确", MsgBoxStyle.Information, "系统提示")
                Return 0
            End If
            Dim strEnc As String = sSafe.EnCrypt(strNewPwd)
            Dim i As Integer = sUserMod.sVVUser.PassChg(sUserMod.gVVUserID, strEnc)
            If i > 0 Then
                sUserMod.gVvUserInfo.VV_PWD = strEnc
                sUserMod.gVvUserInfo.AcceptChanges()
                MsgBox("密码修改成功", MsgBoxStyle.Information, "系统提示")
            End If
            Return i
        End Function

        ''' <summary>
        ''' 找回密码(手机): sends a 6-digit check code by SMS to the account with this mobile; the
        ''' code and the VV number come back for the form to check and reset.
        ''' </summary>
        Public Function bizHelpSendForgetPwdMobile(ByVal strMobile As String, ByRef strCode As String, ByRef strVVId As String) As clsTResult.rltSmsSend
            Dim rlt As New clsTResult.rltSmsSend
            Try
                rlt.strReturn = sUserMod.sVVUser.SendForgetPwdCodeBySms(strMobile, strCode, strVVId)
                If Not String.IsNullOrEmpty(strCode) Then rlt.iReturn = 1
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                rlt.strReturn = "发送失败:" & ex.Message
            End Try
            Return rlt
        End Function

        ''' <summary>找回密码(邮箱): as the mobile version, the code goes by mail.</summary>
        Public Function bizHelpSendForgetPwdMail(ByVal strMail As String, ByRef strCode As String, ByRef strVVId As String) As clsTResult.rltMailSend
            Dim rlt As New clsTResult.rltMailSend
            Try
                If Not sMail.IsValidEmail(strMail) Then
                    rlt.strReturn = "邮箱格式不正确"
                    Return rlt
                End If
                rlt.strReturn = sUserMod.sVVUser.SendForgetPwdCodeByMail(strMail, strCode, strVVId)
                If Not String.IsNullOrEmpty(strCode) Then rlt.iReturn = 1
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                rlt.strReturn = "发送失败:" & ex.Message
            End Try
            Return rlt
        End Function
#End Region

#Region "VV消息"
        ''' <summary>发送消息 from the logged-in user; above 0 when sent (0 when the receiver does not exist).</summary>
        Public Function bizTalkSendMsg(ByVal strMsg As String, ByVal strToVVId As String) As Integer
            If String.IsNullOrEmpty(strMsg) OrElse strMsg.Trim = "" Then Return 0
            Try
                Return sUserMod.sVVUser.SendVVTalk(sUserMod.gVVUserID, If(strToVVId, "").Trim, strMsg)
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                Return 0
            End Try
        End Function

        ''' <summary>
        ''' 消息记录 of the logged-in user into the box, oldest first: the last strCount messages
        ''' ("25", "50", "100", "200") or all of them ("所有").
        ''' </summary>
        Public Sub bizTalkShowTalkHis(ByVal strCount As String, ByVal txtHis As TextBox)
            Dim iCount As Integer = 0
            If Not Integer.TryParse(If(strCount, "").Trim, iCount) Then iCount = 0
            Try
                Dim dt As DataTable = sUserMod.sVVUser.GetVVTalkList(sUserMod.gVVUserID, iCount)
                Dim sb As New System.Text.StringBuilder
                For i As Integer = dt.Rows.Count - 1 To 0 Step -1
                    Dim row As DataRow = dt.Rows(i)
                    sb.AppendLine(CStr(row("VVFROM")) & " -> " & CStr(row("VVTO")) & "  " & CDate(row("CRDATE")).ToString("yyyy-MM-dd HH:mm:ss"))
                    sb.AppendLine(If(IsDBNull(row("TMSG")), "", CStr(row("TMSG"))))
                Next
                txtHis.Text = sb.ToString
                txtHis.SelectionStart = txtHis.TextLength
                txtHis.ScrollToCaret()
            Catch ex As Exception
                clsTTrace.TraceError(ex)
            End Try
        End Sub
#End Region

    End Class

End Namespace
