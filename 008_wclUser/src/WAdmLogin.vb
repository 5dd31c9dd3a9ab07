''' <summary>
''' Administrator login dialog. On load it fills the server list from sBiz, so sBiz must be assigned
''' before the form is shown. Choosing a server saves its address to the config, and the OK button
''' is enabled only if the database is then reported ready. OK or Enter hands the password check to
''' sBiz, and its result closes or keeps the dialog. Two links open registration and
''' password-recovery dialogs that share the same sBiz.
''' </summary>
Public Class WAdmLogin
    ''' <summary>
    ''' 业务处理实例
    ''' </summary>
    Public sBiz As bizSpxx.pub.clsTBizSpxx
    ''' <summary>
    '''     用户密码错误,重试次数纪录
    ''' </summary>
    Dim iRetryCount As Integer
    ''' <summary>
    '''     确定按钮(即登录),调用业务处理密码检测函数,并对返回的结果进行处理
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The value returned by the check becomes the dialog result; None keeps the dialog open
        ' for another try.
        DialogResult = sBiz.bizUserIsPwdChkAdmPassed(Nothing, cbxUser.Items, "0", cbxUser.Text, txtPass.Text, False, False, False, False, iRetryCount, Me.ProductVersion)
    End Sub
    ''' <summary>
    '''     初始化窗体数据及控件数据源
    ''' </summary>
    ''' <param name="sender">触发消息的组件</param>
    ''' <param name="e">消息参数</param>
    Private Sub WLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clearing first means a repeated Load does not add the server names twice.
        cbxSrvType.Items.Clear()
        cbxSrvType.Items.AddRange(sBiz.sUserMod.sVVUser.SqlServerName)
    End Sub
    Private Sub txtPass_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPass.KeyDown
        ' Enter in the password box submits exactly as the OK button does.
        If e.KeyCode = Keys.Return Then btnOK_Click(sender, e)
    End Sub

    Private Sub lblReg_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblReg.LinkClicked
        Dim sR As wclUser.frmmemregV2
        sR = New wclUser.frmMemRegV2
        ' Sharing this form's business instance lets the child dialog work on the same
        ' configuration and database state.
        sR.Owner = Me
        sR.sBiz = Me.sBiz
        sR.ShowDialog()
        ' ShowDialog does not dispose the form when it closes, so it is released here.
        sR.Dispose()
    End Sub

    Private Sub lblGetPwd_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblGetPwd.LinkClicked
        Dim sT As wclUser.frmPassforget
        sT = New wclUser.frmPassforget
        sT.Owner = Me
        sT.sBiz = Me.sBiz
        sT.ShowDialog()
        ' As with registration, the modal form is disposed explicitly after it closes.
        sT.Dispose()
    End Sub

    Private Sub cbxSrvType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSrvType.SelectedIndexChanged
        ' Without a business instance there is nothing to configure, so the status and OK button
        ' are left unchanged.
        If Not IsNothing(sBiz) Then
            sBiz.sConfig.SetConfigValue("SqlServerAddr", cbxSrvType.Text)
            ' The OK button follows IsDbReady after each change of server, so no login is tried
            ' while the status shows the server unreachable.
            If sBiz.IsDbReady Then
                Me.lblNetState.Text = "网络状态:正常"
                Me.lblNetState.ForeColor = Color.Green
                btnOK.Enabled = True
            Else
                Me.lblNetState.Text = "无法连接网络服务器！"
                Me.lblNetState.ForeColor = Color.Red
                btnOK.Enabled = False
            End If
        End If
    End Sub
End Class
