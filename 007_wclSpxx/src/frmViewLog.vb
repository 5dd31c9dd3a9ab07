''' <summary>
''' 操作日志: lists the operation log (操作信息表) written through sLog.AddLog, for the date range
''' chosen, through libLog.clsTLog.GetLog. A range with no entries (or an end before the start)
''' shows an empty list.
''' </summary>
Public Class frmViewLog
    Public sBiz As bizSpxx.pub.clsTBizSpxx
    Private dsLog1 As New libLog.dsLog

    Private Sub frmViewLog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpStart.Value = Today
        dtpEnd.Value = Today
        dgvLog.DataSource = dsLog1.操作信息表
    End Sub

    Private Sub btnQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuery.Click
        ' The dates come from the pickers (not typed text); GetLog takes a where clause.
        Dim strWhere As String = "操作时间>='" & dtpStart.Value.Date.ToString("yyyy-MM-dd") & "'" & _
                                 " and 操作时间<'" & dtpEnd.Value.Date.AddDays(1).ToString("yyyy-MM-dd") & "'"
        sBiz.sLog.GetLog(dsLog1, strWhere)
        lblCount.Text = "共" & dsLog1.操作信息表.Rows.Count & "条"
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
