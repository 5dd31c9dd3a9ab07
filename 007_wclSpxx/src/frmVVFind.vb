Imports libSpxx

''' <summary>
''' 查找联系人: finds a VV user in the user centre by VV number, user name or mobile and adds it to
''' the contacts (VVINFO, not a supplier) with its contact and company details. The caller reloads
''' its contacts after the dialog closes.
''' </summary>
Public Class frmVVFind
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    ''' <summary>The VV user found last; Nothing before a search or when none matched.</summary>
    Private rowFound As libUser.dsVVUserInfo.VVUSERSRow

    ''' <summary>
    ''' Runs on each showing rather than only at Load, so a reused dialog starts with no result and
    ''' with Add disabled.
    ''' </summary>
    Private Sub frmVVFind_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            ShowFound(Nothing)
            txtFind.Focus()
            txtFind.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' The only place rowFound is set. It keeps btnAdd enabled exactly when a user row is held.
    ''' </summary>
    Private Sub ShowFound(ByVal row As libUser.dsVVUserInfo.VVUSERSRow)
        rowFound = row
        If IsNothing(row) Then
            lblVVID.Text = ""
            lblVVName.Text = ""
            lblMobile.Text = ""
            lblMail.Text = ""
            btnAdd.Enabled = False
        Else
            lblVVID.Text = row.VV_ID.ToString
            ' The indexer is used for these columns; a DBNull cell turns into "" through ToString.
            lblVVName.Text = row("VV_NAME").ToString
            lblMobile.Text = row("VV_MOBILE").ToString
            lblMail.Text = row("VV_MAIL").ToString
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
            ' A match is shown and enables Add, and Nothing clears the labels. If the lookup
            ' throws, ShowFound is never reached, so the previous result and the Add button stay
            ' as they were.
            ShowFound(sBiz.sUserMod.sVVUser.GetVVUserByLogin(txtFind.Text.Trim))
            If IsNothing(rowFound) Then
                tssHelp.Text = "没有找到该VV用户:" & txtFind.Text.Trim
            Else
                tssHelp.Text = "找到VV用户,点击添加加为联系人"
            End If
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            tssHelp.Text = "查找出错:" & ex.Message
        End Try
    End Sub

    Private Sub txtFind_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFind.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Stops the Enter key from also being handled by the text box after the search runs.
            e.SuppressKeyPress = True
            btnFind_Click(sender, e)
        End If
    End Sub

    ''' <summary>Copies the named columns that the source holds and that are not null.</summary>
    Private Shared Sub CopyCols(ByVal rowFrom As DataRow, ByVal rowTo As DataRow, ByVal strCols() As String)
        ' A column missing from the source, or null there, is skipped, so the target keeps its
        ' default for it.
        For Each strCol As String In strCols
            If rowFrom.Table.Columns.Contains(strCol) AndAlso Not rowFrom.IsNull(strCol) Then
                rowTo(strCol) = rowFrom(strCol)
            End If
        Next
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If IsNothing(rowFound) Then
            MsgBox("请先查找VV用户", MsgBoxStyle.Information, "提示")
            Return
        End If
        Try
            Dim strVVId As String = rowFound.VV_ID.ToString
            ' Duplicates are checked by VV number before anything is built. An existing contact
            ' ends the click without inserting.
            If sBiz.sSpxxMod.sSpxx.IsExistVVInfoByVVId(strVVId) Then
                MsgBox("该联系人已经存在:" & strVVId, MsgBoxStyle.Information, "提示")
                Return
            End If
            Dim ds As New dsVVInfo
            Dim row As dsVVInfo.VVINFORow = ds.VVINFO.NewVVINFORow
            ' The personal columns come from the row found by the search.
            CopyCols(rowFound, row, New String() {"VV_ID", "VV_NAME", "VV_MOBILE", "VV_TEL", "VV_MAIL", "CONT"})
            ' Set to "" first so CO_NAME has a value when the user has no company row or its
            ' CO_NAME is null. A non-null company name overwrites it.
            row.CO_NAME = ""
            ' The company details need a second lookup by VV number. Only the first VVCOINFO row
            ' is copied.
            Dim dsUser As libUser.dsVVUserInfo = sBiz.sUserMod.sVVUser.GetVVUserInfoByVVId(New libUser.dsVVUserInfo, strVVId)
            If dsUser.VVCOINFO.Rows.Count > 0 Then
                CopyCols(dsUser.VVCOINFO.Rows(0), row, New String() {"CO_NAME", "CO_ADDR", "CO_BUSI", "CO_DUTY", "CO_BANK", "CO_BANKACCOUNT", "CO_WEB"})
            End If
            ' A contact, not a supplier or producer: the contacts tree lists exactly these.
            row.IS_STORE = 0
            row.IS_SUPPLIER = 0
            row.IS_PRODUCER = 0
            ' The logged-in user's VV number is recorded as the operator, and now as the creation
            ' time.
            row.CZY = sBiz.sUserMod.gVvUserInfo.VV_ID.ToString
            row.CRDATE = Now
            If sBiz.sSpxxMod.sSpxx.InsertVVInfoByRow(row) > 0 Then
                sBiz.sLog.AddLog("添加联系人:" & strVVId, sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, row("VV_NAME").ToString)
                tssHelp.Text = "已添加联系人:" & row("VV_NAME").ToString & "(" & strVVId & ")"
                ' Setting OK closes the dialog when it was opened with ShowDialog. On failure the
                ' dialog stays open, so the user can retry.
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
        ' Cancel closes a modal dialog without adding anything.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
