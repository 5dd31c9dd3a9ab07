' Manages a per-user rights table. On load it reads the rows into DsRight1 and, when the table is
' empty, adds the signed-in user to it. It then shows a locally stored "EnableRight" flag in
' ckbEnable, and that check box turns the grid and its buttons on or off. Add opens a search
' dialog and then reloads the rows. Delete removes one user at once, both in memory and in the
' store. Save writes each edited row back as a delete followed by an insert. The caller must
' assign sBiz before the form loads, because every handler reaches the data through it.
Imports libSpxx
Imports bizSpxx
Imports PCLASS_B001
Imports PCLASS_C001
Imports wclUser

Public Class frmSM_User
    ''' <summary>
    ''' Business object set by the opener and handed on to frmSM_Find; nothing in this form creates
    ''' it.
    ''' </summary>
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' Disposed in Finally, so the dialog is released even when ShowDialog or the reload
        ' throws.
        Dim frm As New frmSM_Find

        Try
            frm.Owner = Me
            frm.sBiz = sBiz
            frm.WindowState = FormWindowState.Normal
            frm.StartPosition = FormStartPosition.CenterParent
            frm.ShowDialog()
            ' Reloading after the dialog closes lets users added there appear in the grid.
            DsRight1 = sBiz.sSpxxMod.sSpxx.GetVVRight(DsRight1, "")
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        Finally
            frm.Dispose()
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()
    End Sub

    Private Sub frmSM_User_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            DsRight1 = sBiz.sSpxxMod.sSpxx.GetVVRight(DsRight1, "")

            '-------如果vv_right表为空,添加上管理员自己,并设管理员标记=1-------
            If Not sBiz.sSpxxMod.sSpxx.IsNotRowNull(DsRight1) Then
                ' A seed row is made only when the table read back no rows and the signed-in user
                ' has no rights row. It gives that user both rights set to 1. If DbType is none of
                ' the three checked kinds, both rights are left unset.
                If Not sBiz.sSpxxMod.sSpxx.IsExistVVRightByVVId(CStr(sBiz.sUserMod.gVvUserInfo.VV_ID)) Then

                    Dim _ROW As libSpxx.dsVVRight.VVRIGHTRow
                    _ROW = DsRight1.VVRIGHT.NewVVRIGHTRow
                    _ROW.VV_ID = sBiz.sUserMod.gVvUserInfo.VV_ID
                    _ROW.CO_ID = CDec(sBiz.sUserMod.gVvCoId)
                    _ROW.VV_NAME = sBiz.sUserMod.gVvUserInfo.VV_NAME
                    If sBiz.DbType = PCLASS_B001.pub.EnumDbType.SQL2000 Then
                        _ROW.RIGHT0 = 1
                        _ROW.RIGHT1 = 1
                    ElseIf sBiz.DbType = PCLASS_B001.pub.EnumDbType.AC2003 Then
                        _ROW.RIGHT0 = 1
                        _ROW.RIGHT1 = 1
                    ElseIf sBiz.DbType = PCLASS_B001.pub.EnumDbType.SQLCE Then
                        _ROW.RIGHT0 = 1
                        _ROW.RIGHT1 = 1
                    End If
                    ' The row goes into the dataset before the insert, so the grid shows it
                    ' whatever the insert returns.
                    DsRight1.VVRIGHT.AddVVRIGHTRow(_ROW)
                    If sBiz.sSpxxMod.sSpxx.InsertVVRight(_ROW) > 0 Then
                    End If
                End If
            End If
            '-------------------
            If sBiz.sSpxxMod.sSpxx.IsExistVVAdmin() Then
                ' Any value other than exactly "YES" unchecks the box and stores "NO", so the flag
                ' is written explicitly either way.
                If sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("EnableRight", libSpxx.clsTCsb.EffectRange.Local) = "YES" Then
                    ckbEnable.Checked = True
                Else
                    ckbEnable.Checked = False
                    sBiz.sSpxxMod.sCsb.InsertGlobalParaMemo("EnableRight", "NO", libSpxx.clsTCsb.EffectRange.Local)
                End If
                ChangeRightState()
            Else
                ' With no admin in the table, rights are forced off whatever value was stored.
                ckbEnable.Checked = False
                sBiz.sSpxxMod.sCsb.InsertGlobalParaMemo("EnableRight", "NO", libSpxx.clsTCsb.EffectRange.Local)
                ChangeRightState()
            End If

        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Sub

    Private Sub dgSpxx_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgSpxx.CellBeginEdit
        ' The row is taken from CurrentRow, not e.RowIndex. Its cells turn red when it already
        ' holds unsaved changes.
        Dim _row As libSpxx.dsVVRight.VVRIGHTRow = TryCast(TryCast(dgSpxx.CurrentRow.DataBoundItem, DataRowView).Row, dsVVRight.VVRIGHTRow)
        If _row.RowState = DataRowState.Modified Then
            dgSpxx.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Red
        End If

    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Dim _dr As dsVVRight.VVRIGHTRow
        Dim vvId As String = ""
        Dim vvName As String = ""
        Try
            If Not IsNothing(dgSpxx.CurrentRow) Then
                ' If DataBoundItem is not a DataRowView, the inner TryCast gives Nothing and .Row
                ' throws, which lands in the Catch below.
                _dr = TryCast(TryCast(dgSpxx.CurrentRow.DataBoundItem, DataRowView).Row, dsVVRight.VVRIGHTRow)
                If Not IsNothing(_dr) Then
                    vvId = CStr(_dr.VV_ID)
                    vvName = _dr.VV_NAME

                    Dim _dialogresult As MsgBoxResult = MsgBox("确认删除VVID:" & vvId & ",VV用户:" & vvName, MsgBoxStyle.YesNo, "中国微利网销售系统")
                    If _dialogresult = MsgBoxResult.Yes Then
                        ' Delete marks the in-memory row as Deleted, and DelVVRightByVVId removes
                        ' it from the store. No reload follows, but Save skips the row because it
                        ' writes only Modified rows.
                        TryCast(TryCast(dgSpxx.CurrentRow.DataBoundItem, DataRowView).Row, dsVVRight.VVRIGHTRow).Delete()
                        sBiz.sSpxxMod.sSpxx.DelVVRightByVVId(vvId)
                    End If

                End If
            End If

        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim _row As libSpxx.dsVVRight.VVRIGHTRow
        Dim _li As DataGridViewRow
        Dim rtncode As Integer = 0
        Try
            '正在编辑的行先结束编辑,才成为 Modified
            dgSpxx.EndEdit()
            ' Ends the binding's pending edit as well, so the current row's proposed values are
            ' committed before RowState is read.
            Me.BindingContext(DsRight1, "VVRIGHT").EndCurrentEdit()
            For Each _row In DsRight1.VVRIGHT.Rows
                ' Only Modified rows are written; Added and Deleted rows are passed over.
                If _row.RowState = DataRowState.Modified Then

                    '判断原来是管理员自己,就不能撤
                    If sBiz.DbType = PCLASS_B001.pub.EnumDbType.SQL2000 Then
                        ' When the signed-in user's own RIGHT0 has been cleared, the value is put
                        ' back (255 here, 1 for the other two database kinds). The row is then
                        ' skipped, and the reload at the end replaces it with the stored row.
                        If _row.VV_ID = sBiz.sUserMod.gVvUserInfo.VV_ID And _row.RIGHT0 = 0 Then
                            _row.RIGHT0 = 255
                            MsgBox("管理员本人的管理权限不能取消", MsgBoxStyle.OkOnly, "lanvalor")
                            Continue For
                        End If

                    ElseIf sBiz.DbType = PCLASS_B001.pub.EnumDbType.AC2003 Then
                        If _row.VV_ID = sBiz.sUserMod.gVvUserInfo.VV_ID And _row.RIGHT0 = 0 Then
                            _row.RIGHT0 = 1
                            MsgBox("管理员本人的管理权限不能取消", MsgBoxStyle.OkOnly, "lanvalor")
                            Continue For
                        End If
                    ElseIf sBiz.DbType = PCLASS_B001.pub.EnumDbType.SQLCE Then
                        If _row.VV_ID = sBiz.sUserMod.gVvUserInfo.VV_ID And _row.RIGHT0 = 0 Then
                            _row.RIGHT0 = 1
                            MsgBox("管理员本人的管理权限不能取消", MsgBoxStyle.OkOnly, "lanvalor")
                            Continue For
                        End If
                    End If
                    ' Each row is saved by deleting by VV_ID and reinserting it, stamped with the
                    ' current company. rtncode adds up the insert results: three rows each
                    ' returning 1 give 3 in the message, and a total of 0 shows no message.
                    sBiz.sSpxxMod.sSpxx.DelVVRightByVVId(CStr(_row.VV_ID))
                    _row.CO_ID = CDec(sBiz.sUserMod.gVvCoId)
                    rtncode += sBiz.sSpxxMod.sSpxx.InsertVVRight(_row)
                End If
            Next
            For Each _li In dgSpxx.Rows
                ' Clears the red markers set in CellBeginEdit now that the edits are written.
                _li.DefaultCellStyle.ForeColor = Color.Black
            Next
            If rtncode > 0 Then
                MsgBox("保存成功，更新记录数:" & rtncode.ToString & "条", MsgBoxStyle.OkOnly, "lanvalor")
            End If

            ' Reloading throws away all in-memory state, including rows marked Deleted and any
            ' restored admin value.
            DsRight1 = sBiz.sSpxxMod.sSpxx.GetVVRight(DsRight1, "")

        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try

    End Sub

    Private Sub ckbEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbEnable.CheckedChanged
        If ckbEnable.Checked Then
            ' Every change of Checked, including the ones made in Load, stores the flag and
            ' updates the controls.
            sBiz.sSpxxMod.sCsb.InsertGlobalParaMemo("EnableRight", "YES", libSpxx.clsTCsb.EffectRange.Local)

        Else
            sBiz.sSpxxMod.sCsb.InsertGlobalParaMemo("EnableRight", "NO", libSpxx.clsTCsb.EffectRange.Local)
        End If
        ChangeRightState()
    End Sub
    ''' <summary>
    ''' A single switch for every editing control, driven only by the check box.
    ''' </summary>
    Private Sub ChangeRightState()
        If ckbEnable.Checked Then

            btnAdd.Enabled = True
            btnDel.Enabled = True
            btnSave.Enabled = True
            dgSpxx.Enabled = True
        Else
            btnAdd.Enabled = False
            btnDel.Enabled = False
            btnSave.Enabled = False
            dgSpxx.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' 管理员/收银员 cell: the rights are tinyint (1/0), and Mono's check box cell draws and toggles
    ''' only Boolean values, so the cell hands its value over as one.
    ''' </summary>
    Private Class RightCheckBoxCell
        Inherits DataGridViewCheckBoxCell
        ''' <summary>
        ''' A Byte becomes a Boolean: 1 or 255 give True and 0 gives False. Any other value, such as
        ''' DBNull, is returned unchanged.
        ''' </summary>
        Protected Overrides Function GetValue(ByVal rowIndex As Integer) As Object
            Dim o As Object = MyBase.GetValue(rowIndex)
            If TypeOf o Is Byte Then Return CByte(o) <> 0
            Return o
        End Function
    End Class
End Class
