' A form that shows the current user's mobile number and log mail and passes SMS messages to sBiz
' by assigning a list to its lstMobileList. The resend button sends txtContent to the displayed
' number, and the mail button sends it to each number in lsbMobile. Numbers that fail
' IsValidMobile are skipped. The list and confirmation box appear only when at least one number
' passes.
Imports bizSpxx
Imports PCLASS_B001
Imports libSpxx
Imports libUser

Public Class frmVVSmsTo

    ''' <summary>
    ''' Must be set before the form is shown, because Load reads user info through it without a null
    ''' check.
    ''' </summary>
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub frmVVSmsTo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' btnResend later reads this label, so it sends to the number captured at load.
        Me.lblMobile.Text = sBiz.sUserMod.gVvUserInfo.VV_MOBILE
        Me.lblLogMail.Text = sBiz.sUserMod.gVvUserInfo.VV_MAIL
    End Sub

    Private Sub btnResend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResend.Click
        '向单个手机发送
        Dim lst As New List(Of PCLASS_B001.pub.SmsMessage)
        Dim objMsg As New PCLASS_B001.pub.SmsMessage
        Try
            ' Validation errors are swallowed, which leaves lst empty so nothing is assigned and
            ' no message appears.
            Try
                If PCLASS_B001.pub.clsTSms.IsValidMobile(Me.lblMobile.Text) Then
                    objMsg.Mobile = Me.lblMobile.Text
                    objMsg.Content = Me.txtContent.Text
                    lst.Add(objMsg)
                End If
            Catch ex As Exception
            End Try
            If lst.Count > 0 Then
                sBiz.lstMobileList = lst
                MsgBox("已进入后台短信息发送队列，请通过接收日志邮箱查看发送结果", MsgBoxStyle.OkOnly, "示例短信平台")
            End If
        Catch exTr As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(exTr)
        End Try

    End Sub

    Private Sub btnMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMail.Click
        '向列表手机发送
        Dim lst As New List(Of PCLASS_B001.pub.SmsMessage)
        Dim objMsg As New PCLASS_B001.pub.SmsMessage
        Dim tsMobile As String

        Try
            For Each tsMobile In Me.lsbMobile.Items
                Try
                    If PCLASS_B001.pub.clsTSms.IsValidMobile(tsMobile) Then
                        ' A fresh message per number keeps entries distinct; reusing one instance
                        ' would make every entry carry the last number.
                        objMsg = New PCLASS_B001.pub.SmsMessage
                        objMsg.Mobile = tsMobile
                        objMsg.Content = Me.txtContent.Text
                        lst.Add(objMsg)
                    End If
                Catch ex As Exception
                End Try
            Next
            ' The whole list replaces the previous one; with no valid number nothing is queued.
            If lst.Count > 0 Then
                sBiz.lstMobileList = lst
                MsgBox("已进入后台短信息发送队列，请通过接收日志邮箱查看发送结果", MsgBoxStyle.OkOnly, "示例短信平台")
            End If
        Catch exTr As Exception
            ' Errors outside the per-number checks, including the list assignment, are traced
            ' rather than shown.
            PCLASS_B001.pub.clsTTrace.TraceError(exTr)
        End Try

    End Sub
End Class
