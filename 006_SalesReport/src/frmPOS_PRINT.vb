Namespace Global.rptSpxx
''' <summary>
''' The sale printout (销售单): the lines of the sale handed in through dsSpxsBindingSource.DataSource, under
''' the receipt title and tail set in the options.
''' </summary>
Public Class frmPOS_PRINT
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    Private Sub frmPOS_PRINT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The caller hands in the sale's DataSet; the printout shows its lines (Mono clears DataMember on a new DataSource).
        Me.dsSpxsBindingSource.DataMember = "POS销售商品"
        Me.lblTitle.Text = sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("txtPosPrnTitle.Text", libSpxx.clsTCsb.EffectRange.AllOperator)
        Me.lblTail.Text = sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("txtPosPrnTail.Text", libSpxx.clsTCsb.EffectRange.AllOperator)
        Me.ReportViewer1.RefreshReport()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
End Namespace
