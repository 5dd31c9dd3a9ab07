Imports bizSpxx.pub

''' <summary>
''' 消费记录: what the VV user gUserId has spent (VV coins charged for data mails and the like),
''' newest first, read from the network server. Opened by the till (F7, 消费记录) and by the
''' service centre.
''' </summary>
Public Class frmVVSpend

    ''' <summary>Must be set before the form is shown.</summary>
    Public sBiz As clsTBizSpxx
    ''' <summary>VV number whose spending is listed.</summary>
    Public gUserId As String = ""

    Private Sub frmVVSpend_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "消费记录-VV:" & gUserId
        ShowSpend()
    End Sub

    Private Sub ShowSpend()
        Try
            If Not sBiz.IsDbReady Then
                lblCount.Text = "未连接网络服务器，无法查询消费记录"
                Exit Sub
            End If
            Dim dt As DataTable = sBiz.sUserMod.sVVUser.GetVVSpendList(gUserId)
            dgvSpend.DataSource = dt
            For Each col As DataGridViewColumn In dgvSpend.Columns
                Select Case col.DataPropertyName
                    Case "CZID" : col.HeaderText = "单号"
                    Case "VV_ID" : col.HeaderText = "VV号"
                    Case "CRDATE" : col.HeaderText = "消费时间"
                    Case "SPTYPE" : col.HeaderText = "消费类型"
                    Case "SPCOUNT" : col.HeaderText = "数量"
                    Case "SPMEMO" : col.HeaderText = "说明"
                End Select
            Next
            lblCount.Text = "共 " & dt.Rows.Count & " 条消费记录"
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            lblCount.Text = "查询出错:" & ex.Message
        End Try
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ShowSpend()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
