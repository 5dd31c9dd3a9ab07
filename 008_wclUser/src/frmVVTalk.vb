' A chat window that sends messages and shows talk history, with all the work delegated to sBiz,
' which must be assigned before the form loads. init stores a user-info dataset, and on load the
' first row's VV_ID becomes the preselected recipient. The Send button is enabled only while the
' message box holds non-blank text.
Imports bizSpxx.pub
Imports libUser
Public Class frmVVTalk
    Private DsVVUserInfo1 As dsVVUserInfo
    Public sBiz As clsTBizSpxx
    Public Sub init(ByVal DsVVUserInfoIn As Object)
        DsVVUserInfo1 = DsVVUserInfoIn
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        Dim i As Integer
        ' A result above zero counts as success, and only then are the box cleared and the history
        ' redrawn.
        i = sBiz.bizTalkSendMsg(txtSend.Text, ddlVVlist.Text)
        If i > 0 Then
            txtSend.Text = ""
            btnSend.Enabled = False
            ' The history is refreshed using the tddbCount text as the first argument.
            sBiz.bizTalkShowTalkHis(tddbCount.Text, txtHis)
            txtSend.SelectionStart = 0
        End If
    End Sub

    Private Sub frmVVTalk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        btnSend.Enabled = False
        sBiz.bizTalkShowTalkHis(tddbCount.Text, txtHis)
        If IsNothing(DsVVUserInfo1) = False Then
            If DsVVUserInfo1.VVUSERINFO.Count > 0 Then
                ddlVVlist.Text = DsVVUserInfo1.VVUSERINFO.Item(0).VV_ID
            End If
        End If
    End Sub

    Private Sub txtSend_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSend.KeyDown
        ' Ctrl+Enter sends, but only while the button is enabled, which means the text is
        ' non-blank.
        If e.KeyCode = Keys.Enter And e.Control And btnSend.Enabled Then
            btnSend_Click(sender, e)
        End If
    End Sub

    Private Sub txtSend_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSend.TextChanged
        If txtSend.Text.Trim.Length > 0 Then
            btnSend.Enabled = True
        Else
            btnSend.Enabled = False
        End If
    End Sub

    Private Sub 删除昨日以前ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除昨日以前ToolStripMenuItem.Click
        ' Today is midnight, so the cutoff passed is the start of the previous day.
        sBiz.sUserMod.sVVUser.DeleteVVTalkList(sBiz.sUserMod.gVVUserID, Today.AddDays(-1))
        sBiz.bizTalkShowTalkHis(tddbCount.Text, txtHis)
    End Sub

    Private Sub 删除所有消息ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除所有消息ToolStripMenuItem.Click
        ' Now is passed as the cutoff, which covers every message up to this moment.
        sBiz.sUserMod.sVVUser.DeleteVVTalkList(sBiz.sUserMod.gVVUserID, Now)
        sBiz.bizTalkShowTalkHis(tddbCount.Text, txtHis)
    End Sub
End Class
