Imports libSpxx

''' <summary>
''' 会员信息: adds a member (strHyId may preset the card number), or, with iModiPosition > 0, edits
''' the member at that one-based position of the owner's member list (frmHY_HYXX). Saved through
''' the HYXX methods of sSpxx; an edit replaces the member row under the same CZID.
''' </summary>
Public Class frmHY_HYXX_ADD
    Public sBiz As bizSpxx.pub.clsTBizSpxx
    ''' <summary>
    ''' One-based; a position past the end of the list makes FindModiRow return Nothing, so the form
    ''' falls back to adding a new member.
    ''' </summary>
    Public iModiPosition As Integer = 0
    ''' <summary>
    ''' Only read when adding; a Nothing value is taken as an empty card number.
    ''' </summary>
    Public strHyId As String = ""

    ''' <summary>The member being edited; Nothing when adding.</summary>
    Private rowModi As dsHyxx.HYXXRow

    Private Sub frmHY_HYXX_ADD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Cleared first, so a lookup that finds nothing leaves the form in add mode.
        rowModi = Nothing
        If iModiPosition > 0 Then rowModi = FindModiRow()
        If IsNothing(rowModi) Then
            Me.Text = "添加会员"
            ' If(strHyId, "") keeps Trim from running on Nothing.
            txtID.Text = If(strHyId, "").Trim
            txtID.ReadOnly = False
            cbxCardType.Text = "积分卡"
            dtpStart.Value = Today
            ' The default validity is one year, e.g. joined today, it ends on the same date next
            ' year; this passes the end-not-before-start check in CheckInput.
            dtpEnd.Value = Today.AddYears(1)
            txtScore.Text = "0"
            ckbUseState.Checked = True
        Else
            Me.Text = "修改会员"
            ' The card number keys the member's points (HYJF.HYID), so it stays as it is.
            txtID.Text = rowModi.ID
            txtID.ReadOnly = True
            txtName.Text = If(rowModi.IsNAMENull, "", rowModi.NAME)
            cbxCardType.Text = If(rowModi.IsCARDTYPENull, "积分卡", rowModi.CARDTYPE)
            txtMobile.Text = If(rowModi.IsMOBILENull, "", rowModi.MOBILE)
            txtIdCard.Text = If(rowModi.IsIDCARDNull, "", rowModi.IDCARD)
            txtAddr.Text = If(rowModi.IsADDRNull, "", rowModi.ADDR)
            dtpStart.Value = If(rowModi.IsSTARTDATENull, Today, rowModi.STARTDATE)
            dtpEnd.Value = If(rowModi.IsENDDATENull, Today.AddYears(1), rowModi.ENDDATE)
            ' "0.##" drops trailing zeros, e.g. 12.50 shows as "12.5" and 12 as "12".
            txtScore.Text = If(rowModi.IsSCORENull, 0D, rowModi.SCORE).ToString("0.##")
            txtMemo.Text = If(rowModi.IsMEMOINFONull, "", rowModi.MEMOINFO)
            ' A member whose USESTATE was never set counts as in use.
            ckbUseState.Checked = rowModi.IsUSESTATENull OrElse rowModi.USESTATE
        End If
        tssHelp.Text = "带*号的为必填项"
    End Sub

    ''' <summary>
    ''' The row at iModiPosition (one-based) of the owner's list as the owner shows it; without such
    ''' an owner, of the whole member table.
    ''' </summary>
    Private Function FindModiRow() As dsHyxx.HYXXRow
        Try
            ' The position counts rows in the owner's BindingSource order, after its sort and
            ' filter, so the row matches the one the user picked there.
            Dim frmOwner As frmHY_HYXX = TryCast(Me.Owner, frmHY_HYXX)
            If Not IsNothing(frmOwner) Then
                ' E.g. position 3 with 2 rows in the list gives Nothing. The caller only gets here
                ' for a position of 1 or more.
                If iModiPosition <= frmOwner.BindingSource1.Count Then
                    Dim drv As DataRowView = TryCast(frmOwner.BindingSource1(iModiPosition - 1), DataRowView)
                    If Not IsNothing(drv) Then Return CType(drv.Row, dsHyxx.HYXXRow)
                End If
                ' With such an owner there is no fallback to the whole table.
                Return Nothing
            End If
            Dim ds As New dsHyxx
            ' An empty condition reads every member row, in the order GetHyxx returns them.
            ds = sBiz.sSpxxMod.sSpxx.GetHyxx(ds, "")
            If iModiPosition <= ds.HYXX.Rows.Count Then Return ds.HYXX(iModiPosition - 1)
        Catch ex As Exception
            ' An error is logged and the form opens in add mode.
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
        Return Nothing
    End Function

    Private Function CheckInput() As Boolean
        Dim dScore As Decimal
        If txtID.Text.Trim = "" Then
            MsgBox("会员卡号不能为空", MsgBoxStyle.Information, "提示信息")
            txtID.Focus()
            Return False
        End If
        If txtName.Text.Trim = "" Then
            MsgBox("会员姓名不能为空", MsgBoxStyle.Information, "提示信息")
            txtName.Focus()
            Return False
        End If
        ' TryParse uses the current culture. Negative points fail here too, under the same
        ' message.
        If Not Decimal.TryParse(txtScore.Text.Trim, dScore) OrElse dScore < 0 Then
            MsgBox("积分必须是数字", MsgBoxStyle.Information, "提示信息")
            txtScore.Focus()
            txtScore.SelectAll()
            Return False
        End If
        ' Only the dates are compared, so an end on the joining day is allowed.
        If dtpEnd.Value.Date < dtpStart.Value.Date Then
            MsgBox("有效期限不能早于加入日期", MsgBoxStyle.Information, "提示信息")
            dtpEnd.Focus()
            Return False
        End If
        ' The duplicate check is for adding only: when editing, the card number is read-only and
        ' keeps its own row.
        If IsNothing(rowModi) Then
            Dim ds As New dsHyxx
            ' The card number goes into the condition with single quotes doubled, e.g. O'Neil
            ' becomes 'O''Neil'.
            ds = sBiz.sSpxxMod.sSpxx.GetHyxx(ds, "and ID='" & txtID.Text.Trim.Replace("'", "''") & "'")
            If ds.HYXX.Rows.Count > 0 Then
                MsgBox("会员卡号已经存在:" & txtID.Text.Trim, MsgBoxStyle.Information, "提示信息")
                txtID.Focus()
                txtID.SelectAll()
                Return False
            End If
        End If
        Return True
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Not CheckInput() Then Exit Sub
        Try
            Dim ds As New dsHyxx
            Dim row As dsHyxx.HYXXRow = ds.HYXX.NewHYXXRow
            If IsNothing(rowModi) Then
                ' A new member gets a fresh CZID with prefix "HYX", starts with zero grade and
                ' used points and count, and records the current operator.
                row.CZID = sBiz.sSpxxMod.sSpxx.GetCzID("HYX")
                row.GRADE = 0
                row.USEDSCORE = 0
                row.USEDCOUNT = 0
                row.CZY = sBiz.sUserMod.gVvUserInfo.VV_ID.ToString
            Else
                ' Editing copies every column of the old row first, so the columns the form does
                ' not show (CZID, GRADE, USEDSCORE, USEDCOUNT, CZY) keep their values.
                row.ItemArray = rowModi.ItemArray
            End If
            row.ID = txtID.Text.Trim
            row.NAME = txtName.Text.Trim
            row.CARDTYPE = cbxCardType.Text
            row.MOBILE = txtMobile.Text.Trim
            row.IDCARD = txtIdCard.Text.Trim
            row.ADDR = txtAddr.Text.Trim
            row.STARTDATE = dtpStart.Value.Date
            row.ENDDATE = dtpEnd.Value.Date
            ' Parse gets the text that CheckInput has already parsed and accepted.
            row.SCORE = Decimal.Parse(txtScore.Text.Trim)
            row.MEMOINFO = txtMemo.Text
            row.USESTATE = ckbUseState.Checked

            Dim iRet As Integer
            If IsNothing(rowModi) Then
                iRet = sBiz.sSpxxMod.sSpxx.InsertHyxx(row)
            Else
                ' There is no update of HYXX in the library: the row is replaced under its CZID,
                ' and the old one is put back when the new one cannot be stored.
                Dim rowOld As dsHyxx.HYXXRow = ds.HYXX.NewHYXXRow
                ' The old values go into a separate row of this form's dataset before the delete,
                ' so they can be inserted again.
                rowOld.ItemArray = rowModi.ItemArray
                sBiz.sSpxxMod.sSpxx.DelLocalHyxx(rowModi.CZID)
                iRet = sBiz.sSpxxMod.sSpxx.InsertHyxx(row)
                ' The result of putting the old row back is not checked; iRet still reports the
                ' failed save.
                If iRet <= 0 Then sBiz.sSpxxMod.sSpxx.InsertHyxx(rowOld)
            End If
            If iRet > 0 Then
                ' The log entry holds the action with the card number, the operator's VV_ID and
                ' the member name.
                sBiz.sLog.AddLog(If(IsNothing(rowModi), "添加会员:", "修改会员:") & row.ID, sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, row.NAME)
                tssHelp.Text = "保存成功"
                ' DialogResult OK tells the owner that a member was saved.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                tssHelp.Text = "很抱歉,保存失败"
                MsgBox("很抱歉,保存失败", MsgBoxStyle.Information, "系统提示")
            End If
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            MsgBox("出错了:" & ex.Message, MsgBoxStyle.Exclamation, "系统提示")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub txtScore_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtScore.KeyPress
        ' Skipped while sBiz is not set, so typing cannot fail on a missing reference.
        If Not IsNothing(sBiz) Then sBiz.sComm.KeyPressLimitNum(e)
    End Sub
End Class
