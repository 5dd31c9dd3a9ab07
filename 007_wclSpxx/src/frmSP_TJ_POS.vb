''' <summary>
''' 销售统计(POS): today's sales of this operator, goods by goods, with the operator's totals and
''' the totals of all operators today, from clsTSpxx.GetQryPosSpxs (POS销售商品 of today).
''' </summary>
Public Class frmSP_TJ_POS
    Public sBiz As bizSpxx.pub.clsTBizSpxx
    ''' <summary>
    ''' Holds this operator's rows from the last ShowTj. It is replaced on every refresh, and the
    ''' grid binds its first table.
    ''' </summary>
    Private dsMine As New DataSet

    Private Sub frmSP_TJ_POS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowTj()
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ShowTj()
    End Sub

    Private Sub ShowTj()
        ' The range runs from today at midnight (inclusive) to tomorrow at midnight (exclusive),
        ' so every time of today matches. Both queries below use the same range, so the two totals
        ' always cover the same day.
        Dim strWhere As String = " and a.操作时间>='" & Today.ToString("yyyy-MM-dd") & "' and a.操作时间<'" & Today.AddDays(1).ToString("yyyy-MM-dd") & "' "
        Dim dsAll As New DataSet
        Dim dSl As Double, dJe As Decimal
        ' The last argument is the only difference from the all-operators query further down.
        ' False gives the rows shown in the grid and in lblMine.
        dsMine = sBiz.sSpxxMod.sSpxx.GetQryPosSpxs(New DataSet, strWhere, False)
        If dsMine.Tables.Count > 0 Then
            dgvTj.DataSource = dsMine.Tables(0)
        Else
            dgvTj.DataSource = Nothing
        End If
        ' dSl and dJe are shared by both totals, and SumTj resets them on each call. lblMine must
        ' therefore be written before the second SumTj overwrites them.
        SumTj(dsMine, dSl, dJe)
        lblMine.Text = "本收银员今日销售: 数量 " & dSl.ToString & "  金额 " & dJe.ToString("0.00")
        dsAll = sBiz.sSpxxMod.sSpxx.GetQryPosSpxs(dsAll, strWhere, True)
        SumTj(dsAll, dSl, dJe)
        lblAll.Text = "今日全部销售: 数量 " & dSl.ToString & "  金额 " & dJe.ToString("0.00")
    End Sub

    ''' <summary>
    ''' Sums the first table's 商品数量 and 商品金额. An empty DataSet gives 0 and 0, and null cells are
    ''' skipped. For example, quantities 2 and null with amounts 10.50 and 3 give 2 and 13.50.
    ''' </summary>
    Private Sub SumTj(ByVal dsIn As DataSet, ByRef dSl As Double, ByRef dJe As Decimal)
        dSl = 0 : dJe = 0
        If dsIn.Tables.Count = 0 Then Return
        For Each dr As DataRow In dsIn.Tables(0).Rows
            If Not IsDBNull(dr("商品数量")) Then dSl += CDbl(dr("商品数量"))
            If Not IsDBNull(dr("商品金额")) Then dJe += CDec(dr("商品金额"))
        Next
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
