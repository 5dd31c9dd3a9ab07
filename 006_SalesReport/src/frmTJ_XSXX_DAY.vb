' Fills the report's binding source with daily sales for the picked date range via sBiz, then
' redraws the viewer.
Namespace Global.rptSpxx
Public Class frmTJ_XSXX_DAY
    ''' <summary>
    ''' Never assigned here, so it must be set before the form loads.
    ''' </summary>
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        sBiz.bizGetTjXsxxDay(dtpStart.Text, dtpEnd.Text, dsSpxsBindingSource)
        ReportViewer1.RefreshReport()
    End Sub

    Private Sub frmTJ_XSXX_DAY_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Selecting this item raises SelectedIndexChanged, so the pickers are set before the first
        ' query.
        cbxKind.SelectedItem = "当月"
        btnSubmit_Click(sender, e)
    End Sub

    Private Sub cbxKind_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxKind.SelectedIndexChanged
        sBiz.bizEvtDateKindChanged(cbxKind, dtpStart, dtpEnd)
    End Sub
End Class
End Namespace
