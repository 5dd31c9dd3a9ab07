Imports bizSpxx.pub

''' <summary>
''' 服务中心 / 我的疑问: the questions users ask about the program, each with its answer, and the way
''' to the user's own account data (my info, spending record). The main window also opens it once
''' as the first-run training (frmMain.ShowTrainForm, frmSP_POS.ShowTrainIng) until "TRAINED" is
''' stored. Opened as a tab (clsTForms.actVV_User_Qry) or as a dialog over the till (F1).
''' </summary>
Public Class frmMyHelp

    ''' <summary>Must be set before the form is shown.</summary>
    Public sBiz As clsTBizSpxx

    ''' <summary>问题及解答, in the order a new user meets them.</summary>
    Private Shared ReadOnly strTopics(,) As String = { _
        {"首次使用:数据库设置", _
         "第一次运行时程序要求设置数据库连接。" & vbCrLf & _
         "请填写服务器名、数据库名、数据库用户名和密码，点击确定后程序先测试连接，测试通过才保存。" & vbCrLf & _
         "服务器名、用户名和密码都必须填写；勾选「使用测试数据中心」则使用预定义的测试数据库。"}, _
        {"如何登录", _
         "在登录窗口输入VV用户名(或VV号、手机号、邮箱)和VV密码，选择「后台」进入管理界面，选择「收银」进入前台收银界面。" & vbCrLf & _
         "单机版还可以选择免费版、普及版或尊贵版。密码连续输错会被记录。"}, _
        {"如何申请VV帐号", _
         "在登录窗口点击「申请账户」，填写3-16个字符的用户名、11位手机号码和电子邮箱后提交。" & vbCrLf & _
         "用户名、手机号和邮箱都不能与已注册的重复，可先点击各栏旁的按钮检查。" & vbCrLf & _
         "注册成功后显示VV号，登录密码以短信发送到所填手机。"}, _
        {"忘记密码怎么办", _
         "在登录窗口点击「重置密码」，填写注册时的手机号(或邮箱)获取验证码。" & vbCrLf & _
         "输入收到的验证码，验证正确后密码重置为8个1(11111111)，登录后请立即修改密码。"}, _
        {"如何修改密码", _
         "后台菜单「密码修改」或前台菜单「系统-修改密码」：输入原密码及两次新密码，两次新密码必须一致。"}, _
        {"前台收银快捷键", _
         "Enter 确认输入    F1 我的疑问    F2 商品查询    F3 会员" & vbCrLf & _
         "F4 修改数量    F5 付款    F7 消费记录    F8 系统设置" & vbCrLf & _
         "F9 销售统计    F10 访问网站    F11 商品下载    F12 显示/隐藏菜单" & vbCrLf & _
         "Delete 删除商品    ↑/↓ 选择商品    PageUp 挂单    Home 取单" & vbCrLf & _
         "小键盘: + 下一数量    / 修改数量    . 商品查询    * 付款" & vbCrLf & _
         "Insert 购买序列号    Esc 退出"}, _
        {"如何注册软件", _
         "菜单「申请序列号/购买序列号」打开注册窗口，窗口中显示本机的申请码。" & vbCrLf & _
         "将申请码告知客服，付款后取得注册码，输入注册码并确定即可完成注册。" & vbCrLf & _
         "注册码不正确时不会保存，软件仍为未注册状态。"}, _
        {"VV消息", _
         "在消息窗口选择或输入对方VV号，输入内容后点击发送(Ctrl+Enter)。" & vbCrLf & _
         "可选择显示最近25/50/100/200条或所有消息，右键菜单可删除昨日以前或所有消息。"}, _
        {"我的信息与消费记录", _
         "「我的信息」显示您的VV号、联系方式、等级、升级还需的销售笔数和VV币。" & vbCrLf & _
         "「消费记录」列出您使用收费服务(如发送数据邮件)的消费明细。"} _
    }

    Private Sub frmMyHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lstTopic.Items.Clear()
        For i As Integer = 0 To strTopics.GetUpperBound(0)
            lstTopic.Items.Add(strTopics(i, 0))
        Next
        If lstTopic.Items.Count > 0 Then lstTopic.SelectedIndex = 0
    End Sub

    Private Sub lstTopic_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstTopic.SelectedIndexChanged
        If lstTopic.SelectedIndex >= 0 Then
            txtAnswer.Text = strTopics(lstTopic.SelectedIndex, 1)
        End If
    End Sub

    Private Sub btnMyInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMyInfo.Click
        Try
            Dim f As New frmMyInfo
            f.sBiz = sBiz
            f.ShowDialog()
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Sub

    Private Sub btnSpend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpend.Click
        Try
            Dim f As New frmVVSpend
            f.sBiz = sBiz
            f.gUserId = sBiz.sUserMod.gVVUserID
            f.ShowDialog()
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
