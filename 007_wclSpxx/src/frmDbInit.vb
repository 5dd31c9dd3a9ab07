''' <summary>
''' 系统初始化: empties the database tables of this company after the user has ticked the
''' confirmation. Missing tables are first re-created from the schema (bizDbDataCreateDb), then
''' clsTSpxx.InitDatabase runs the truncate lists sqlTrunDbBusi / sqlTrunDbBase / sqlTrunDbPara up to
''' the chosen grade; when the parameters are emptied their default rows are loaded again.
''' </summary>
Public Class frmDbInit
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    Private Sub btnInit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInit.Click
        If Not ckbConfirm.Checked Then
            lblMsg.Text = "初始化将清空所选数据且不能恢复,请先备份数据,再勾选确认!"
            Return
        End If
        Dim iGrade As Integer = 0   '0 业务数据 1 基础资料 2 系统参数
        If rbtBase.Checked Then iGrade = 1
        If rbtPara.Checked Then iGrade = 2
        Me.Cursor = Cursors.WaitCursor
        Try
            sBiz.bizDbDataCreateDb()
            Dim iRet As Integer = sBiz.sSpxxMod.sSpxx.InitDatabase(iGrade)
            If iRet < 0 Then
                lblMsg.Text = "系统初始化失败!"
            Else
                If iGrade >= 2 Then sBiz.sSpxxMod.sSpxx.InitTableData()
                lblMsg.Text = "系统初始化完成,共清除" & iRet & "条记录。"
            End If
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            lblMsg.Text = "系统初始化失败:" & ex.Message
        Finally
            ckbConfirm.Checked = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
