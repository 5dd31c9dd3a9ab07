Imports libSpxx

''' <summary>
''' 选择商品: several goods share the scanned barcode. The caller hands them over in dsSpxx1; the
''' cashier picks one, which comes back in rowSpxx1 with DialogResult OK.
''' </summary>
Public Class frmSP_POS_Select
    Public sBiz As bizSpxx.pub.clsTBizSpxx
    ''' <summary>
    ''' Filled by the caller with the goods that share the barcode; it is read but not changed here.
    ''' </summary>
    Public dsSpxx1 As dsSpxx
    ''' <summary>
    ''' The result, and a row of dsSpxx1 itself. It is Nothing unless OK was reached through
    ''' SelectCurrent.
    ''' </summary>
    Public rowSpxx1 As dsSpxx.商品信息Row

    Private Sub frmSP_POS_Select_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Cleared on each load so a dialog closed by Cancel returns no choice left from an earlier
        ' use.
        rowSpxx1 = Nothing
        ' A missing set becomes an empty one, so the grid still binds and the help text reads 0.
        If IsNothing(dsSpxx1) Then dsSpxx1 = New dsSpxx
        ' Only the designer's columns are shown.
        dgvSpxx.AutoGenerateColumns = False
        dgvSpxx.DataSource = dsSpxx1
        dgvSpxx.DataMember = "商品信息"
        lblHelp.Text = "该条码对应" & dsSpxx1.商品信息.Rows.Count & "种商品,请选择后按回车"
    End Sub

    Private Sub SelectCurrent()
        If IsNothing(dgvSpxx.CurrentRow) OrElse IsNothing(dgvSpxx.CurrentRow.DataBoundItem) Then
            MsgBox("请选择商品", MsgBoxStyle.Information, "提示")
            Return
        End If
        rowSpxx1 = CType(CType(dgvSpxx.CurrentRow.DataBoundItem, DataRowView).Row, dsSpxx.商品信息Row)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        SelectCurrent()
    End Sub

    Private Sub dgvSpxx_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSpxx.CellDoubleClick
        If e.RowIndex >= 0 Then SelectCurrent()
    End Sub

    Private Sub dgvSpxx_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvSpxx.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Handled stops the grid's own Enter handling from moving to the next row, so the row
            ' under the cursor is the one taken.
            e.Handled = True
            SelectCurrent()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
