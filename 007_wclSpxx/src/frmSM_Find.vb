Imports libSpxx

''' <summary>
''' 添加操作员: finds a VV user in the user centre by VV number, user name or mobile and adds a
''' rights row for it (收银员, not 管理员) to VVRIGHT; the caller reloads its list afterwards.
''' </summary>
Public Class frmSM_Find
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    ''' <summary>The VV user found last; Nothing before a search or when none matched.</summary>
    Private rowFound As libUser.dsVVUserInfo.VVUSERSRow

    ''' <summary>
    ''' Runs each time the form is shown again, so a reused form starts with no result and btnAdd
    ''' disabled.
    ''' </summary>
    Private Sub frmSM_Find_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            ShowFound(Nothing)
            txtFind.Focus()
            txtFind.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' rowFound is only set here, so it stays in step with the labels and btnAdd.
    ''' </summary>
    Private Sub ShowFound(ByVal row As libUser.dsVVUserInfo.VVUSERSRow)
        rowFound = row
        If IsNothing(row) Then
            lblVVID.Text = ""
            lblVVName.Text = ""
            lblMobile.Text = ""
            btnAdd.Enabled = False
        Else
            lblVVID.Text = row.VV_ID.ToString
            ' Name and mobile are read by column name; ToString shows a DBNull value as "".
            lblVVName.Text = row("VV_NAME").ToString
            lblMobile.Text = row("VV_MOBILE").ToString
            btnAdd.Enabled = True
        End If
    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        If txtFind.Text.Trim = "" Then
            MsgBox("请输入VV号、用户名或手机号", MsgBoxStyle.Information, "提示")
            txtFind.Focus()
            Return
        End If
        Try
            ' GetVVUserByLogin gets the one text and matches it as VV number, user name or mobile.
            ' A Nothing result clears the display and disables btnAdd.
            ShowFound(sBiz.sUserMod.sVVUser.GetVVUserByLogin(txtFind.Text.Trim))
            If IsNothing(rowFound) Then
                tssHelp.Text = "没有找到该VV用户:" & txtFind.Text.Trim
            Else
                tssHelp.Text = "找到VV用户,点击添加设为收银员"
            End If
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            tssHelp.Text = "查找出错:" & ex.Message
        End Try
    End Sub

    Private Sub txtFind_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFind.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' SuppressKeyPress stops the Enter from reaching the text box as a key press.
            e.SuppressKeyPress = True
            btnFind_Click(sender, e)
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If IsNothing(rowFound) Then
            MsgBox("请先查找VV用户", MsgBoxStyle.Information, "提示")
            Return
        End If
        Try
            Dim strVVId As String = rowFound.VV_ID.ToString
            ' A VV user who already has a rights row is not added a second time.
            If sBiz.sSpxxMod.sSpxx.IsExistVVRightByVVId(strVVId) Then
                MsgBox("该用户已经在权限列表中:" & strVVId, MsgBoxStyle.Information, "提示")
                Return
            End If
            Dim ds As New dsVVRight
            Dim row As dsVVRight.VVRIGHTRow = ds.VVRIGHT.NewVVRIGHTRow
            row.VV_ID = rowFound.VV_ID
            row.VV_NAME = rowFound("VV_NAME").ToString
            row.RIGHT0 = 0
            row.RIGHT1 = 1
            ' The company id is converted with CDec; a value that is not a number throws, and the
            ' Catch below reports it.
            row.CO_ID = CDec(sBiz.sUserMod.gVvCoId)
            If sBiz.sSpxxMod.sSpxx.InsertVVRight(row) > 0 Then
                sBiz.sLog.AddLog("添加操作员:" & strVVId, sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, row.VV_NAME)
                tssHelp.Text = "已添加操作员:" & strVVId
                ' On a form shown with ShowDialog, setting DialogResult closes it and returns OK
                ' to the caller.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                MsgBox("添加失败", MsgBoxStyle.Information, "提示")
            End If
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            MsgBox("出错了:" & ex.Message, MsgBoxStyle.Exclamation, "提示")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Cancel closes the form only when it was shown with ShowDialog.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
