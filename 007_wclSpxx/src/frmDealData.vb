''' <summary>
''' 数据清理: the checked clean-up steps of the local goods data, each through its library method
''' (clsTSpxx / clsTCsb). Opened as a tab from the system menu and as a dialog from 商品信息
''' (frmSP_BDJG 目录清理) and 商品信息下载 (frmSP_SPXZ_V2). Each step reports its rows in the list.
''' </summary>
Public Class frmDealData
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    Private Sub frmDealData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For i As Integer = 0 To clbDeal.Items.Count - 1
            clbDeal.SetItemChecked(i, True)
        Next
    End Sub

    Private Sub btnDeal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeal.Click
        Dim sSpxx As libSpxx.clsTSpxx = sBiz.sSpxxMod.sSpxx
        lstResult.Items.Clear()
        Me.Cursor = Cursors.WaitCursor
        Try
            For i As Integer = 0 To clbDeal.Items.Count - 1
                If Not clbDeal.GetItemChecked(i) Then Continue For
                Dim strItem As String = clbDeal.Items(i).ToString
                Try
                    Dim iRet As Integer = 0
                    Select Case i
                        Case 0 '清除无效的商品类别
                            iRet = sSpxx.UpdateSpxxSplbNull()
                        Case 1 '补全商品的单位和操作员编号
                            iRet = sSpxx.UpdateSpxxUserCoIDAndVVId()
                        Case 2 '补全商品信息的默认值
                            sSpxx.UpdateSpxxDefault()
                        Case 3 '修正商品操作ID的长度
                            iRet = sSpxx.UpdateSpxxSpCzidLength()
                        Case 4 '整理商品类别目录
                            Dim dst As New DataSet
                            dst = sSpxx.GetLocalSpxxSplbCount(dst, "")
                            sBiz.sSpxxMod.sCsb.InsertCsbSplbFromSpxx(dst)
                            If sSpxx.IsNotRowNull(dst) Then iRet = dst.Tables(0).Rows.Count
                        Case 5 '删除已上传的数据同步记录
                            iRet = sSpxx.DelDbSqlOldData()
                    End Select
                    If iRet < 0 Then
                        lstResult.Items.Add(strItem & ":失败")
                    Else
                        lstResult.Items.Add(strItem & ":完成," & iRet & "条")
                    End If
                Catch ex As Exception
                    PCLASS_B001.pub.clsTTrace.TraceError(ex)
                    lstResult.Items.Add(strItem & ":失败," & ex.Message)
                End Try
            Next
        Finally
            Me.Cursor = Cursors.Default
        End Try
        lstResult.Items.Add("数据清理结束。")
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
