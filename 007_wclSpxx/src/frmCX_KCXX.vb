''' <summary>
''' 库存查询统计: the stock movements (明细) of a date range, category and keyword, and the stock
''' of each goods at the end of the range with its value (统计), as frmCX_JHXX does for purchases.
''' </summary>
Public Class frmCX_KCXX
    Dim dsDetail, dsMain As DataSet
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    Private Sub frmCX_KCXX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The default range starts 15 days before today, as in the purchase query.
        dtpStart.Value = Date.Today.AddDays(-15)
        cbxKind.Items.AddRange(New Object() {"当天", "昨天", "当月", "上月", "当年", "上年", "所有"})
        sBiz.bizSpxxGetComboBoxByCsb(cbxSplb, "商品类别")
    End Sub

    Private Sub cbxKind_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxKind.SelectedIndexChanged
        sBiz.bizEvtDateKindChanged(cbxKind, dtpStart, dtpEnd)
    End Sub

    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        dsDetail = New DataSet
        dsMain = New DataSet
        ' Both grids are rebound every time, so a range without movements shows empty lists.
        Dim iDetail As Integer = sBiz.bizGetCxKcxxDay(dsDetail, dtpStart.Text, dtpEnd.Text, cbxSplb.Text, txtSearch.Text)
        Dim iMain As Integer = sBiz.bizGetCxKcxxDayTj(dsMain, dtpStart.Text, dtpEnd.Text, cbxSplb.Text, txtSearch.Text)
        BindGrid(dgDetail, dsDetail, "库存信息")
        BindGrid(dgMain, dsMain, "库存信息")
        If iDetail < 0 OrElse iMain < 0 Then
            tssHelp.Text = "查询出错了"
        Else
            tssHelp.Text = "库存变动" & iDetail & "条,商品" & iMain & "种"
        End If
    End Sub

    Private Sub BindGrid(ByVal dgIn As DataGridView, ByVal dsIn As DataSet, ByVal strTable As String)
        If dsIn.Tables.Contains(strTable) Then
            dgIn.DataSource = dsIn
            dgIn.DataMember = strTable
        Else
            dgIn.DataSource = Nothing
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
