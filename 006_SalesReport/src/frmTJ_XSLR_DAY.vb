' Shows a sales and profit summary for the date range held by two date pickers. On load it selects
' "当月" in the kind combo, whose change handler passes the combo and both pickers to
' sBiz.bizEvtDateKindChanged, then runs the submit handler. Submit has sBiz fill the report's
' binding source and refreshes the viewer, then has sBiz fill an rltLrfx object with totals that
' go into the labels. sBiz must be assigned before the form loads, since every handler except Exit
' calls through it.
Imports libSpxx
Imports bizSpxx
Namespace Global.rptSpxx
Public Class frmTJ_XSLR_DAY
    Inherits System.Windows.Forms.Form
    Public sBiz As bizSpxx.pub.clsTBizSpxx
    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        Dim RecordCount As Integer
        ' This report query gets the pickers' display Text, while the totals query below gets
        ' yyyy-MM-dd strings built from Value.
        sBiz.bizGetTjXslrDay(Me.dtpStart.Text, Me.dtpEnd.Text, Me.dsKcxxBindingSource)
        Me.ReportViewer1.RefreshReport()

        Dim Rlr As New clsTSpxx.rltLrfx
        Dim RkcTotal As New clsTSpxx.rltLrfx

        Dim endDate As String
        Dim beginDate As String
        ' The summary covers the dates the pickers hold, up to the start of the day after the end date.
        ' The strings are yyyy-MM-dd, the form 进货单.进货日期 is stored in (it is compared as text).
        beginDate = Me.dtpStart.Value.Date.ToString("yyyy-MM-dd")
        endDate = Me.dtpEnd.Value.Date.AddDays(1).ToString("yyyy-MM-dd")
        Const isPart As Integer = 1
        RecordCount = sBiz.bizGetTjXslrDetail(Rlr, beginDate, endDate)
        ' Labels change only when the count is exactly 1; any other count leaves them showing the
        ' previous run's values.
        If RecordCount = isPart Then
            Me.lblCgds.Text = "采购单数:" & Rlr.dCgJhDCount
            Me.dCgJhSpCount.Text = "采购数量:" & Rlr.dCgJhSpCount
            Me.dCgJhJeSum.Text = "采购金额:" & Rlr.dCgJhJeSum
            Me.dCgThDCount.Text = "退货单数:" & Rlr.dCgThDCount
            Me.dCgThSpCount.Text = "退货数量:" & Rlr.dCgThSpCount
            Me.dCgThJeSum.Text = "退货金额:" & Rlr.dCgThJeSum
            Me.dCghzSpCount.Text = "合计:总数量:" & Rlr.dCghzSpCount & " 总金额:" & Rlr.dCghzJeSum

            Me.Label14.Text = "销售单数:" & Rlr.dXsxxDCount
            Me.Label13.Text = "销售数量:" & Rlr.dXsxxSpCount
            Me.Label16.Text = "销售金额:" & Rlr.dXsxxJeSum
            Me.Label15.Text = "退货单数:" & Rlr.dXsThDcount
            Me.Label12.Text = "退货数量:" & Rlr.dXsThSpCount
            Me.Label17.Text = "退货金额:" & Rlr.dXsThJeSum
            Me.Label11.Text = "合计:总数量:" & Rlr.dXshzDCount & " 总金额:" & Rlr.dXshzJeSum

            Me.Label21.Text = "报损单数:" & Rlr.dBsxxDCount
            Me.Label20.Text = "报损数量:" & Rlr.dBsxxSpCount
            Me.Label23.Text = "报损金额:" & Rlr.dBsxxJeSum
            Me.Label22.Text = "报溢单数:" & Rlr.dByxxDCount
            Me.Label19.Text = "报溢数量:" & Rlr.dByxxSpCount
            Me.Label24.Text = "报溢金额:" & Rlr.dByxxJeSum
            Me.Label18.Text = "合计:总数量:" & Rlr.dBsyhzDCount & " 总金额:" & Rlr.dBsyhzJeSum

            Me.Label28.Text = "库存总数:" & Rlr.dKcxxSpCount
            Me.Label27.Text = "库存总价:" & Rlr.dKcxxJeSum

            Me.lblXscb.Text = "销售成本:" & Rlr.dLrhzCost
            Me.lblXslr.Text = "销售利润:" & Rlr.dLrhzProfit
        End If
    End Sub

    Private Sub frmTJ_XSLR_DAY_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting the item raises SelectedIndexChanged when it is in the list and not already
        ' selected, so the pickers are set before the first submit.
        Me.cbxKind.SelectedItem = "当月"
        ' Called directly, so the form opens with the report and totals already filled.
        btnSubmit_Click(sender, e)
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub cbxKind_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxKind.SelectedIndexChanged
        sBiz.bizEvtDateKindChanged(Me.cbxKind, Me.dtpStart, Me.dtpEnd)
    End Sub
End Class
End Namespace
