' A dialog that passes the old, new and confirmation passwords to sBiz.bizUserChangePassword and
' closes with OK only on a positive result; sBiz must be set before the form loads.
Imports libUser.pub
Imports PCLASS_B001.pub
Public Class frmPassChg

    Public sBiz As bizSpxx.pub.clsTBizSpxx

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            Dim i As Integer
            i = sBiz.bizUserChangePassword(txtOldPass.Text, txtPass.Text, txtConfirmPass.Text)
            ' Zero or a negative result keeps the dialog open so the user can retry.
            If i > 0 Then
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            ' Exceptions are only traced and leave the dialog open.
            clsTTrace.TraceError(ex)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub frmPassChg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "密码修改"
        Me.gbxMain.Text = "VV用户:" & sBiz.sUserMod.gVVUserID
        ' Without a database connection OK stays disabled, so only Cancel can close the dialog.
        If sBiz.IsDbReady = False Then
            Me.btnOk.Enabled = False
            MsgBox("未连接网络服务器，无法进行密码修改", , "示例网")
        End If
    End Sub


End Class
