''' <summary>
''' Runs a login dialog through the shared sBiz object, which must be assigned before the form is
''' shown. On load, sBiz fills the company and user lists and supplies the default selections. The
''' OK button, or Enter in the password box, passes the entered values, the retry counter and the
''' product version to sBiz. Its verdict becomes the dialog result. Registration and
''' password-recovery links open modal child forms that receive the same sBiz.
''' </summary>
Public Class WLogin

    Public sBiz As bizSpxx.pub.clsTBizSpxx
    Private iRetryCount As Integer


    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        ' In WinForms, any DialogResult other than None closes a modal dialog, so only a failed
        ' check keeps the form open.
        Me.DialogResult = sBiz.bizUserIsPwdChkPassed(cbxCo.Items, cbxUser.Items, cbxCo.Text, cbxUser.Text, txtPass.Text, rbtFront.Checked, False, False, False, iRetryCount, Me.ProductVersion)
    End Sub

    Private Sub WLogin_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim rlt As New bizSpxx.pub.clsTResult.rltLoginInfo
        Try
            ' Any failure while loading the defaults is swallowed, so the form still opens with
            ' whatever fields were already set.
            rlt = sBiz.bizUserGetDefaultValues(cbxCo.Items, cbxUser.Items)
            cbxCo.Text = rlt.strVVCoID
            cbxUser.Text = rlt.strVVUserID
            rbtBack.Checked = rlt.bBackChecked
            rbtFront.Checked = rlt.bFrontChecked

        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtPass_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPass.KeyDown
        If e.KeyCode = Keys.Return Then
            btnOK_Click(sender, e)
        End If
    End Sub

    Private Sub lblReg_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblReg.LinkClicked
        Dim frmMemReg As New frmMemRegV2
        frmMemReg.Owner = Me
        frmMemReg.sBiz = sBiz
        frmMemReg.ShowDialog()
        ' Dispose is needed because a form shown with ShowDialog is only hidden, not disposed,
        ' when it closes.
        frmMemReg.Dispose()
    End Sub

    Private Sub lblGetPwd_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblGetPwd.LinkClicked
        Dim frmPassForget As New frmPassForget
        frmPassForget.Owner = Me
        frmPassForget.sBiz = sBiz
        frmPassForget.ShowDialog()
        frmPassForget.Dispose()
    End Sub

    Private Sub cbxSrvType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbxSrvType.SelectedIndexChanged
        ' The guard skips the config write whenever sBiz is still unassigned.
        If Not IsNothing(sBiz) Then sBiz.sConfig.SetConfigValue("SqlServerAddr", cbxSrvType.Text)
    End Sub


End Class
