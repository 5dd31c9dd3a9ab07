Imports libSpxx
Namespace Global.rptSpxx
Public Class frmTJ_KCXX_DAY
    ''' <summary>
    ''' sBiz must be assigned before the form is shown, because Load runs a statistics pass through it.
    ''' </summary>
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        ' The stock movements (库存信息) of the chosen dates.
        sBiz.bizGetTjXslrDay(Me.dtpStart.Text, Me.dtpEnd.Text, Me.dsKcxxBindingSource)
        Me.ReportViewer1.RefreshReport()
    End Sub

    Private Sub frmTJ_KCXX_DAY_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.cbxKind.SelectedItem = "当月"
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
