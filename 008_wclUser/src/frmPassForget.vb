Imports System.Security.Cryptography
Imports system.IO
Imports System.Drawing.Imaging
Imports System.Data.SqlClient
Imports libSpxx.pubDBO
Imports bizSpxx.MSSQL

Public Class frmPassForget
    ''' <summary>
    ''' Load reads this field, so the caller must set it before the form is shown.
    ''' </summary>
    Public sBiz As bizSpxx.pub.clsTBizSpxx
    Private dsVV As New libUser.dsVVUser
    ''' <summary>
    ''' This is passed with sVV_Id to each send call and then compared with the code the user types.
    ''' If it is still Nothing, String.CompareTo returns a positive value, so verification fails.
    ''' </summary>
    Private sRadNum As String
    Private sVV_Id As String
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click

        Dim sr As New bizSpxx.pub.clsTResult.rltSmsSend
        Try

            ' Any exception is caught, and its message is shown in lblTip rather than propagated.
            sr = Me.sBiz.bizHelpSendForgetPwdMobile(Me.txtMobile.Text, sRadNum, sVV_Id)
            lblTip.Text = sr.strReturn
        Catch ex As Exception
            lblTip.Text = ex.Message
        End Try


    End Sub


    Private Sub frmPassForget_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Without a database connection the form closes at once, so no reset path can run.
        If Not Me.sBiz.IsDbReady Then
            MsgBox("未连接网络服务器，无法进行密码重设", , "示例服务网")
            Me.Close()
        End If
    End Sub
    Private Sub btnCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheck.Click
        If txtCheck.Text.CompareTo(sRadNum) = 0 Then
            ' The reset counts as done only when PassChg returns more than 0. For example, 1
            ' succeeds, while 0 or -1 shows the failure message.
            If Not Me.sBiz.sUserMod.sVVUser.PassChg(sVV_Id, Me.sBiz.sSafe.EnCrypt("11111111")) <= 0 Then
                MsgBox("密码已成功重置为8个1", MsgBoxStyle.OkOnly, "系统提示")
                ' Setting DialogResult closes the form when it was opened with ShowDialog.
                Me.DialogResult = DialogResult.OK
            Else
                MsgBox("密码重置失败,请联系客服处理", MsgBoxStyle.Exclamation, "系统提示")
            End If
        Else
            lblTip.Text = "验证码不正确"
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim sr As New bizSpxx.pub.clsTResult.rltMailSend
        Try

            ' Both send paths share sRadNum and sVV_Id, so the most recent send supplies the code
            ' that either check compares against.
            sr = sBiz.bizHelpSendForgetPwdMail(Me.txtMail.Text, sRadNum, sVV_Id)
            lblTip.Text = sr.strReturn
        Catch ex As Exception
            lblTip.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' This handler serves both btnCheck2 and Button2. It repeats btnCheck's logic but reads the
    ''' code from txtMailCheck.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheck2.Click, Button2.Click
        If txtMailCheck.Text.CompareTo(sRadNum) = 0 Then
            If Not Me.sBiz.sUserMod.sVVUser.PassChg(sVV_Id, Me.sBiz.sSafe.EnCrypt("11111111")) <= 0 Then
                MsgBox("密码已成功重置为8个1", MsgBoxStyle.OkOnly, "系统提示")
                Me.DialogResult = DialogResult.OK
            Else
                MsgBox("密码重置失败,请联系客服处理", MsgBoxStyle.Exclamation, "系统提示")
            End If
        Else
            lblTip.Text = "验证码不正确"
        End If
    End Sub
End Class
