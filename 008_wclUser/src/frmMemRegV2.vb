' A Windows Forms dialog that validates a user name, mobile number and email address, then
' registers the user through the business object in sBiz. sBiz must be assigned before the form
' loads, because Load and every button handler read it. If the database is not ready, Load
' disables the form and closes it. Submit runs CheckForm first and calls bizUserRegByValues only
' when no validation messages were collected. Separate lookup buttons let the user check one field
' at a time for an existing registration.
Imports PCLASS_B001.pub
Imports PCLASS_C001.pub.clsCFun
Imports bizSpxx.pub.clsCBizFun
Imports bizSpxx.pub
Imports System.Windows.Forms
Imports libUser.pub.clsCUserFun
Imports libUser.pub
Imports libGSpxx.pub

Public Class frmMemRegV2

#Region " Mono Member "
    Public sBiz As clsTBizSpxx
#End Region

#Region " Mono Public Method "

#End Region

#Region " Mono Private Method "
    ''' <summary>
    ''' Adds one message line for each failing field, so an empty result means all three checks
    ''' passed. The duplicate lookup for a field runs only after its format check passes; for
    ''' example, a 2-character name produces only the length message and no lookup.
    ''' </summary>
    Private Function CheckForm() As String
        Dim sReg As String = ""
        If (txtName.Text.Trim.Length < 3) Or (txtName.Text.Trim.Length > 16) Then
            sReg &= "用户名长度需为3-16个字符" & vbCrLf
        ElseIf (sBiz.sUserMod.sVVUser.IsExistByUserName(txtName.Text)) Then
            sReg &= "用户名已被注册" & vbCrLf
        End If

        ' Only the length is checked here, not whether every character is a digit.
        If txtMobile.Text.Length <> 11 Then
            sReg &= "请填写11位的手机号码,如:13812345678" & vbCrLf
        ElseIf (sBiz.sUserMod.sVVUser.IsExistByPhone(txtMobile.Text)) Then
            sReg &= "手机号已被注册" & vbCrLf
        End If

        If Not sBiz.sMail.IsValidEmail(txtEmail.Text) Then
            sReg &= "请填写正确的邮箱格式,如abc@163.com" & vbCrLf
        ElseIf (sBiz.sUserMod.sVVUser.IsExistByEMail(txtEmail.Text)) Then
            sReg &= "邮箱已被注册" & vbCrLf
        End If
        Return sReg
    End Function
#End Region

#Region " Main Form Control "
    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        Dim sReg As String = ""
        sReg = CheckForm()

        If sReg.Length > 0 Then
            MsgBox(sReg, MsgBoxStyle.Information, "系统提示")
        Else
            ' The result drives the form. Its ID fills txtVV, its return text goes to the status
            ' strip, and bSubmitEnable decides whether submit stays usable.
            Dim sRlt As New clsTResult.rltUserReg
            Try
                sRlt = sBiz.bizUserRegByValues(txtName.Text, txtMobile.Text, txtEmail.Text, txtQtlx.Text, Me.ProductVersion)
                txtVV.Text = sRlt.strVVID
                tsslHelp.Text = sRlt.strReturn
                btnSubmit.Enabled = sRlt.bSubmitEnable
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                tsslHelp.Text = "用户注册失败"
                MsgBox("用户注册失败:" & ex.Message, MsgBoxStyle.Critical, "系统提示")
            End Try
        End If
    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        If sBiz.sUserMod.sVVUser.IsExistByUserName(txtName.Text) Then
            MsgBox("姓名已被注册", MsgBoxStyle.Information, "提示")
        Else
            MsgBox("该用户名可以使用!", MsgBoxStyle.Information, "提示")
        End If
    End Sub

    Private Sub btnFind2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind2.Click
        If sBiz.sUserMod.sVVUser.IsExistByPhone(txtMobile.Text) Then
            MsgBox("手机号已被注册", MsgBoxStyle.Information, "提示")
        Else
            MsgBox("该手机号可以使用!", MsgBoxStyle.Information, "提示")
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmMemReg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The controls are disabled before the message box so nothing can be used while it is
        ' shown. Close does not end this handler, so the IME settings below still run.
        If Not sBiz.IsDbReady Then
            Me.btnSubmit.Enabled = False
            Me.gbMain.Enabled = False
            MsgBox("未连接网络服务器，无法进行用户注册", MsgBoxStyle.OkOnly, "样例在线")
            Me.Close()
        End If

        Try
            ' Input for these fields is set to IME-off mode; any failure is only traced.
            txtQtlx.ImeMode = ImeMode.Off
            txtMobile.ImeMode = ImeMode.Off
            txtEmail.ImeMode = ImeMode.Off
            txtName.ImeMode = ImeMode.Off
        Catch ex As Exception
            clsTTrace.TraceError(ex)
        End Try
    End Sub

    Private Sub btnFind3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind3.Click
        If sBiz.sUserMod.sVVUser.IsExistByEMail(txtEmail.Text) Then
            MsgBox("该邮箱已被注册", MsgBoxStyle.Information, "提示")
        Else
            MsgBox("该邮箱可以使用!", MsgBoxStyle.Information, "提示")
        End If
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Help.ShowHelp(Me, "SPOS.chm", HelpNavigator.KeywordIndex, "用户注册")
    End Sub

#End Region

End Class
