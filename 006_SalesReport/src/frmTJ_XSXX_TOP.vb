' Shows a report for a date range. sBiz turns the period picked in cbxKind into start and end
' dates, and the submit handler has sBiz fill the report's binding source for that range before
' refreshing the viewer. Loading presets the period and runs the submit handler once.
Namespace Global.rptSpxx
Public Class frmTJ_XSXX_TOP
    Inherits Form

    Public sBiz As bizSpxx.pub.clsTBizSpxx

    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        ' The range goes in as the pickers' display text, not as Date values; the refresh must
        ' follow the fill so the viewer redraws with the new rows.
        Me.sBiz.bizGetTjXsxxTop(dtpStart.Text, dtpEnd.Text, Me.dsSpxsBindingSource)
        Me.ReportViewer1.RefreshReport()
    End Sub

    Private Sub frmTJ_KCXX_DAY_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Setting this raises SelectedIndexChanged, which fills both date pickers, so sBiz
        ' must be assigned before the form loads.
        Me.cbxKind.SelectedItem = "当月"
        ' Reusing the submit handler fills the report when the form opens, with the preset
        ' period's dates.
        Call Me.btnSubmit_Click(sender, e)
    End Sub

    Private Sub cbxKind_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxKind.SelectedIndexChanged
        Me.sBiz.bizEvtDateKindChanged(Me.cbxKind, Me.dtpStart, Me.dtpEnd)
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
End Namespace
