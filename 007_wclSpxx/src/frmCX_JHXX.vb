''' <summary>
''' Queries purchase records by date range, category and search text, showing detail rows and a
''' summary in two grids. Load defaults the dates and fills the category list through sBiz, which
''' must be set beforehand. Each submit runs both queries into new DataSets.
''' </summary>
Public Class frmCX_JHXX
    Dim dsSpcg1, dsSpcgTj As DataSet
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    Private Sub frmCX_JHXX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The start date defaults to 15 days before today.
        dtpStart.Value = Date.Today.AddDays(-15)
        sBiz.bizSpxxGetComboBoxByCsb(cbxSplb, "商品类别")
    End Sub

    '退出窗体
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        ' New sets each time, so neither grid keeps tables from an earlier query.
        dsSpcg1 = New DataSet
        dsSpcgTj = New DataSet
        ' The dates go in as the pickers' short-format text. Each grid is rebound when its
        ' query returns a count above zero, and cleared otherwise.
        If sBiz.bizGetCxSpcgDay(dsSpcg1, dtpStart.Text, dtpEnd.Text, cbxSplb.Text, txtSearch.Text) > 0 Then
            Me.dgDetail.DataSource = dsSpcg1
            ' Selects which table of the filled set the grid displays.
            Me.dgDetail.DataMember = "商品采购"
        Else
            Me.dgDetail.DataSource = Nothing
        End If

        If sBiz.bizGetCxSpcgDayTj(dsSpcgTj, dtpStart.Text, dtpEnd.Text, cbxSplb.Text, txtSearch.Text) > 0 Then
            Me.dgMain.DataSource = dsSpcgTj
            Me.dgMain.DataMember = "商品信息"
        Else
            Me.dgMain.DataSource = Nothing
        End If


    End Sub

    Private Sub txtSearch_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.GotFocus
        ' Entering the box wipes earlier search text, so each search starts empty.
        Me.txtSearch.Text = ""
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' Opens the help file at this screen's keyword index entry.
        Help.ShowHelp(Me, "SPOS.chm", HelpNavigator.KeywordIndex, "进货查询统计")
    End Sub
End Class
