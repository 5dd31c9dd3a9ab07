Imports libSpxx

''' <summary>
''' 商品查询: finds goods by name or short code (商品简码). The caller puts the typed text in strSptm
''' before showing; on OK strSptm holds the barcode of the chosen goods, which the caller then
''' sells. The caller keeps the hidden dialog and shows it again with new text.
''' </summary>
Public Class frmSP_POS_Qry
    Public sBiz As bizSpxx.pub.clsTBizSpxx
    Public strSptm As String = ""

    Private dsQry As New dsSpxx

    Private Sub frmSP_POS_Qry_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            If strSptm Is Nothing Then strSptm = ""
            txtQry.Text = strSptm
            QrySpxx()
            txtQry.Focus()
            txtQry.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Lists the goods whose barcode ends with the text or whose short code or name contains it (the
    ''' business layer's keyword search); empty text lists the first goods.
    ''' </summary>
    Public Sub QrySpxx()
        sBiz.bizSpxxGetSpxxFilterByKeyword(txtQry.Text, dsQry)
        dgvSpxx.AutoGenerateColumns = False
        dgvSpxx.DataSource = dsQry
        dgvSpxx.DataMember = "商品信息"
        lblHelp.Text = "找到商品:" & dsQry.商品信息.Rows.Count & "种,选中后按回车确定"
    End Sub

    Private Sub SelectCurrent()
        If IsNothing(dgvSpxx.CurrentRow) OrElse IsNothing(dgvSpxx.CurrentRow.DataBoundItem) Then
            MsgBox("请选择商品", MsgBoxStyle.Information, "提示")
            txtQry.Focus()
            Return
        End If
        Dim row As dsSpxx.商品信息Row = CType(CType(dgvSpxx.CurrentRow.DataBoundItem, DataRowView).Row, dsSpxx.商品信息Row)
        If row.Is商品条码Null OrElse row.商品条码.Trim = "" Then
            MsgBox("该商品没有条码,不能销售", MsgBoxStyle.Information, "提示")
            Return
        End If
        strSptm = row.商品条码
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnQry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQry.Click
        QrySpxx()
    End Sub

    Private Sub txtQry_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQry.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                e.SuppressKeyPress = True
                ' Enter on unchanged text takes the listed goods; new text searches again.
                If dsQry.商品信息.Rows.Count > 0 AndAlso txtQry.Text.Trim = strSptm.Trim Then
                    SelectCurrent()
                Else
                    strSptm = txtQry.Text.Trim
                    QrySpxx()
                End If
            Case Keys.Down
                dgvSpxx.Focus()
        End Select
    End Sub

    Private Sub dgvSpxx_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvSpxx.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            SelectCurrent()
        End If
    End Sub

    Private Sub dgvSpxx_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSpxx.CellDoubleClick
        If e.RowIndex >= 0 Then SelectCurrent()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        SelectCurrent()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
