''' <summary>
''' NSSM(网络版)用户登录: company, VV user and password, back office or till. Opened by
''' appSpxx.pub.clsTAppSpxx.appShowNssmLogin; the password check sets sBiz.AppType
''' (ShowNssmSystem / ShowNssmPos), which the launcher reads after OK.
''' </summary>
Public Class NLogin

    ''' <summary>
    ''' Load and OK use sBiz with no null check, so the caller must set it before showing the form.
    ''' </summary>
    Public sBiz As bizSpxx.pub.clsTBizSpxx
    ''' <summary>
    ''' Kept for the life of this dialog and passed to the password check on every OK.
    ''' </summary>
    Private iRetryCount As Integer

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' A result other than None closes the modal dialog.
        Me.DialogResult = sBiz.bizUserIsPwdChkPassed(cbxCo.Items, cbxUser.Items, cbxCo.Text, cbxUser.Text, txtPass.Text, rbtFront.Checked, False, False, False, iRetryCount, Me.ProductVersion)
    End Sub

    Private Sub NLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rlt As New bizSpxx.pub.clsTResult.rltLoginInfo
        ' Any failure here is ignored: the form still opens, with whatever defaults were set
        ' before the exception.
        Try
            rlt = sBiz.bizUserGetDefaultValues(cbxCo.Items, cbxUser.Items)
            cbxCo.Text = rlt.strVVCoID
            cbxUser.Text = rlt.strVVUserID
            rbtBack.Checked = rlt.bBackChecked
            rbtFront.Checked = rlt.bFrontChecked
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtPass_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPass.KeyDown
        ' Keys.Return is the same key as Keys.Enter, so Enter in the password box works like OK.
        If e.KeyCode = Keys.Return Then
            btnOK_Click(sender, e)
        End If
    End Sub

    Private Sub lblReg_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblReg.LinkClicked
        Dim frmMemReg As New frmMemRegV2
        frmMemReg.Owner = Me
        frmMemReg.sBiz = sBiz
        frmMemReg.ShowDialog()
        ' Dispose is called here because a form shown with ShowDialog is not disposed when it
        ' closes.
        frmMemReg.Dispose()
    End Sub

    Private Sub lblGetPwd_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblGetPwd.LinkClicked
        Dim frmPassForget As New frmPassForget
        frmPassForget.Owner = Me
        frmPassForget.sBiz = sBiz
        frmPassForget.ShowDialog()
        frmPassForget.Dispose()
    End Sub

    Private Sub cbxSrvType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSrvType.SelectedIndexChanged
        ' The guard skips selection changes raised before sBiz is assigned.
        If Not IsNothing(sBiz) Then sBiz.sConfig.SetConfigValue("SqlServerAddr", cbxSrvType.Text)
    End Sub

End Class
