' Lists member records bound through BindingSource1 to DsHyxx1, loading them on Load and
' re-querying them on Find with the search text. Add and modify open frmHY_HYXX_ADD as a modal
' dialog, then re-run Find and try to restore the grid position. Delete passes each selected grid
' row to the business object. sBiz must be assigned before the form loads, because every data
' operation goes through it.
Imports libSpxx

Public Class frmHY_HYXX
    ''' <summary>
    ''' The caller sets this, and it is handed on to the add/modify dialog so both forms use the
    ''' same business object.
    ''' </summary>
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            Dim frmHyxxAdd As New frmHY_HYXX_ADD
            Dim iPos As Integer

            ' One-based copy of the current position, restored only if it is still below the
            ' refreshed count; for example, position 4 gives iPos 5, so with 10 rows the position
            ' returns to 4.
            iPos = BindingSource1.Position + 1

            frmHyxxAdd.Owner = Me
            frmHyxxAdd.sBiz = sBiz
            frmHyxxAdd.ShowDialog()

            ' Re-queries with the current search text so the dialog's changes show in the grid.
            btnFind_Click(sender, e)
            If iPos < BindingSource1.Count Then
                BindingSource1.Position = iPos - 1
            End If
        Catch ex As Exception
            Call PCLASS_B001.pub.clsTTrace.TraceError(ex)
            MsgBox("出错了:" & ex.Message)
        End Try
    End Sub
    Private Sub frmHY_HYXX_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dr As DataRow

        ' Adds one card-type row with id 0 to dsCardType before the member data is loaded.
        dr = dsCardType.Tables(0).NewRow
        dr("CardId") = 0
        dr("CardName") = "积分卡"
        dsCardType.Tables(0).Rows.Add(dr)


        Call Me.DsHyxx1.Clear()

        ' The returned dataset replaces DsHyxx1, and an empty filter is passed.
        DsHyxx1 = sBiz.sSpxxMod.sSpxx.GetHyxx(DsHyxx1, "")

    End Sub

    Private Sub btnFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Call sBiz.bizHyxxQryRow(txtSearch.Text, DsHyxx1)
    End Sub


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub


    Private Sub txtSearch_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.GotFocus
        txtSearch.Text = ""
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Dim bHaveSel As [Boolean] = False
        Dim iRow As Integer
        Dim MsgBoxRet As MsgBoxResult
        Dim dr As DataGridViewRow

        If IsNothing(dgSpxx.CurrentCell) Then
            Return
        End If

        ' Selects the current row so a lone current cell still counts as a selection.
        dgSpxx.Rows(dgSpxx.CurrentCell.RowIndex).Selected = True
        Try
            iRow = dgSpxx.SelectedRows.Count
            ' One row is deleted with Yes and no prompt; for several rows, Yes or No goes to the
            ' delete routine and Cancel stops.
            If iRow = 1 Then
                MsgBoxRet = MsgBoxResult.Yes
            ElseIf iRow > 1 Then
                MsgBoxRet = MsgBox("已选中" + iRow.ToString + "条会员信息，是否逐条确认删除?", MsgBoxStyle.YesNoCancel, "样例收银平台")
                If MsgBoxRet = MsgBoxResult.Cancel Then
                    Return
                End If
            Else
                Return
            End If




            For Each dr In dgSpxx.SelectedRows
                Dim oRow As dsHyxx.HYXXRow

                ' Unwraps each grid row through its DataRowView into the typed row.
                Call sBiz.bizHyxxDeleteRow(CType(CType(dr.DataBoundItem, DataRowView).Row, dsHyxx.HYXXRow), MsgBoxRet, DsHyxx1)
            Next

        Catch ex As Exception
            Call PCLASS_B001.pub.clsTTrace.TraceError(ex)
            MsgBox("出错了:" & ex.Message)
        End Try
    End Sub


    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        Call btnAdd_Click(sender, e)
    End Sub


    Private Sub btnModi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModi.Click
        Try
            Dim frmHyxxAdd As New frmHY_HYXX_ADD

            ' The same one-based position logic as Add, read back from the dialog after it closes.
            frmHyxxAdd.iModiPosition = BindingSource1.Position + 1

            frmHyxxAdd.Owner = Me
            frmHyxxAdd.sBiz = sBiz
            frmHyxxAdd.ShowDialog()

            btnFind_Click(sender, e)
            If frmHyxxAdd.iModiPosition < BindingSource1.Count Then
                BindingSource1.Position = frmHyxxAdd.iModiPosition - 1
            End If

        Catch ex As Exception
            Call PCLASS_B001.pub.clsTTrace.TraceError(ex)
            MsgBox("出错了:" & ex.Message)
        End Try

    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Call Help.ShowHelp(Me, "SPOS.chm", HelpNavigator.KeywordIndex, "会员信息")
    End Sub
End Class
