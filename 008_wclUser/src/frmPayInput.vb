Imports bizSpxx.pub
Imports libSpxx

''' <summary>
''' 申请序列号 / 购买序列号: shows this machine's request code (申请码) and takes the registration
''' code (注册码) the vendor gives for it. A code that passes sVVUser.IsSoftRegByZcmV2 is stored in
''' the parameter table under the key GetZCMName gives, with the scope the till re-reads
''' (EffectRange.Pubshared, frmSP_POS.actSoftReg); a wrong code is refused and nothing is stored,
''' so the program stays unregistered. 跳过 returns Abort, which the till takes as "skip the
''' re-check". Payment is made outside the program; nothing here takes or confirms a payment.
''' </summary>
Public Class frmPayInput

    ''' <summary>Must be set before the form is shown.</summary>
    Public sBiz As clsTBizSpxx

    Private Sub frmPayInput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            lblApp.Text = sBiz.AppInfo.strAppName
            txtSqm.Text = sBiz.sUserMod.sVVUser.GetSQM(sBiz.AppInfo.sAppName, sBiz.AppInfo.sVerType)
            ' A code stored earlier that still passes is shown as the current state.
            Dim strZcm As String = sBiz.sSpxxMod.sCsb.GetGlobalParaMemo(GetZcmKey(), clsTCsb.EffectRange.Pubshared)
            If strZcm.Length > 0 AndAlso sBiz.sUserMod.sVVUser.IsSoftRegByZcmV2(sBiz.AppInfo.sAppName, sBiz.AppInfo.sVerType, strZcm) Then
                txtZcm.Text = strZcm
                ShowState("本软件已注册", True)
            Else
                ShowState("本软件尚未注册", False)
            End If
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            ShowState("出错了:" & ex.Message, False)
        End Try
    End Sub

    Private Function GetZcmKey() As String
        Return sBiz.sUserMod.sVVUser.GetZCMName(sBiz.AppInfo.sAppName, sBiz.AppInfo.sVerType)
    End Function

    Private Sub ShowState(ByVal strText As String, ByVal bOk As Boolean)
        lblState.Text = strText
        If bOk Then lblState.ForeColor = Color.Green Else lblState.ForeColor = Color.Red
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim strZcm As String = txtZcm.Text.Trim
        If strZcm.Length = 0 Then
            ShowState("请输入注册码", False)
            txtZcm.Focus()
            Exit Sub
        End If
        Try
            If sBiz.sUserMod.sVVUser.IsSoftRegByZcmV2(sBiz.AppInfo.sAppName, sBiz.AppInfo.sVerType, strZcm) Then
                sBiz.sSpxxMod.sCsb.InsertGlobalParaMemo(GetZcmKey(), strZcm, clsTCsb.EffectRange.Pubshared)
                PCLASS_B001.pub.clsTTrace.TraceInformation("软件注册", sBiz.sUserMod.gVVUserID, "注册成功")
                ShowState("注册成功，感谢您的支持", True)
                Me.DialogResult = DialogResult.OK
                If Not Me.Modal Then Me.Close()
            Else
                ShowState("注册码不正确，软件仍未注册", False)
                txtZcm.SelectAll()
            End If
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            ShowState("出错了:" & ex.Message, False)
        End Try
    End Sub

    Private Sub btnSkip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSkip.Click
        Me.DialogResult = DialogResult.Abort
        If Not Me.Modal Then Me.Close()
    End Sub

End Class
