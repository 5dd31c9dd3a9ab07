''' <summary>
''' 群发邮件: sends one mail (subject and text) to each address the caller put in lsbMail, one mail
''' per receiver, through the SMTP server of the user-centre settings (sVVUser.SendMail).
''' </summary>
Public Class frmVVMailTo
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    Private Sub frmVVMailTo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The caller fills lsbMail before showing the form, so the count is known at Load.
        tssHelp.Text = "收件人:" & lsbMail.Items.Count & "个"
    End Sub

    ''' <summary>Sends the mail to every valid address of the list; returns how many were sent.</summary>
    Public Function SendToList(ByRef iFailed As Integer) As Integer
        ' Each list item is counted exactly once, so iSent plus iFailed equals the item count. For
        ' example, 5 items with one bad address and one send that throws give 3 sent and 2 failed.
        Dim iSent As Integer = 0
        iFailed = 0
        For Each o As Object In lsbMail.Items
            Dim strTo As String = o.ToString.Trim
            ' An address that fails IsValidEmail is counted as failed without any send being
            ' tried.
            If Not sBiz.sMail.IsValidEmail(strTo) Then
                iFailed += 1
                Continue For
            End If
            Try
                ' The subject is trimmed, but the body is sent exactly as typed. Each address gets
                ' its own mail, so receivers do not see each other.
                sBiz.sUserMod.sVVUser.SendMail(strTo, txtSubject.Text.Trim, txtContent.Text)
                iSent += 1
            Catch ex As Exception
                PCLASS_B001.pub.clsTTrace.TraceError(ex)
                iFailed += 1
            End Try
        Next
        Return iSent
    End Function

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        ' The checks run in this order, and the first missing part stops the send with focus on
        ' its box.
        If lsbMail.Items.Count = 0 Then
            MsgBox("没有收件人", MsgBoxStyle.Information, "提示")
            Return
        End If
        If txtSubject.Text.Trim = "" Then
            MsgBox("请输入邮件主题", MsgBoxStyle.Information, "提示")
            txtSubject.Focus()
            Return
        End If
        If txtContent.Text.Trim = "" Then
            MsgBox("请输入邮件内容", MsgBoxStyle.Information, "提示")
            txtContent.Focus()
            Return
        End If
        Dim iFailed As Integer
        ' The wait cursor covers the whole loop. Errors from the sends are caught inside
        ' SendToList, so the cursor is restored after it.
        Me.Cursor = Cursors.WaitCursor
        Dim iSent As Integer = SendToList(iFailed)
        Me.Cursor = Cursors.Default
        ' A failure to write the log is only traced; the result is still shown to the user.
        Try
            sBiz.sLog.AddLog("群发邮件:" & txtSubject.Text.Trim, sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, "成功" & iSent & ",失败" & iFailed)
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
        tssHelp.Text = "邮件发送完成:成功" & iSent & "封,失败" & iFailed & "封"
        MsgBox(tssHelp.Text, MsgBoxStyle.Information, "提示")
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
