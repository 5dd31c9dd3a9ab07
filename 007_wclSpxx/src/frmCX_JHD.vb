''' <summary>
''' 进货原始单据查询: the purchase documents (进货单) entered in a date range whose document number
''' or supplier contain the keyword, and the purchased quantity and amount per goods of the same
''' range and category, as frmCX_JHXX does for purchase lines.
''' </summary>
Public Class frmCX_JHD
    Dim dsDetail, dsMain As DataSet
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    Private Sub frmCX_JHD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        ' The keyword looks for a document number or supplier; the goods summary takes the category
        ' only. Both grids are rebound every time, so a range without documents shows empty lists.
        Dim iDetail As Integer = sBiz.bizGetCxJhdDay(dsDetail, dtpStart.Text, dtpEnd.Text, txtSearch.Text)
        Dim iMain As Integer = sBiz.bizGetCxSpcgDayTj(dsMain, dtpStart.Text, dtpEnd.Text, cbxSplb.Text, "")
        BindGrid(dgDetail, dsDetail, "进货单")
        BindGrid(dgMain, dsMain, "商品信息")
        If iDetail < 0 OrElse iMain < 0 Then
            tssHelp.Text = "查询出错了"
        Else
            tssHelp.Text = "进货单" & iDetail & "张,商品" & iMain & "种"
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
