' Shows remote product categories in a tree and local categories in a checklist, and lets the user
' download the remote products of the chosen categories to the local store, open a data-cleanup
' dialog and view per-category counts. All work goes through the shared sBiz object, which must be
' set before the form loads because the Load handler uses it at once. Search reloads both category
' lists, and download first checks that sBiz reports its database as ready.
Imports bizSpxx.pub
Imports PCLASS_B001.pub
Public Class frmSP_SPXZ_V2
    ''' <summary>
    ''' Set by the caller before the form is shown, and handed on to the cleanup dialog.
    ''' </summary>
    Public sBiz As clsTBizSpxx


    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Call GetRemoteSplbSum()
        Call GetLocalSplbSum()
    End Sub

    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        ' The download runs only when the caption begins with 下载, and either branch resets the
        ' caption to the same text.
        If btnDown.Text.StartsWith("下载") Then
            Call GetNetSpxxToLocal()
            btnDown.Text = "下载(&D)"
        Else
            btnDown.Text = "下载(&D)"
        End If
    End Sub

    ''' <summary>
    ''' 检测是否联网及是否已登陆
    ''' </summary>
    Private Function checkNetAndFace() As Boolean
        If sBiz.IsDbReady = False Then
            ' The Yes/No answer is not read, so the function returns False whenever the database
            ' is not ready.
            MsgBox("请确定是否联网,如果已确认网络正常,请重新使用在线登陆", MsgBoxStyle.YesNo, "示例商贸销售系统")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' 获取网络商品,并下载到本地
    ''' </summary>
    Public Sub GetNetSpxxToLocal()
        If Me.checkNetAndFace() = False Then Exit Sub
        ' The business layer is given the help label, remote tree, progress bar and local
        ' checklist, and works directly against these controls.
        sBiz.bizSpxxGetRemoteSpxxToLocalByTreeView(lblHelp, tvRemote, ToolStripProgressBar1, ckbLocal)
    End Sub

    ''' <summary>
    ''' 获取本地商品分类信息
    ''' </summary>
    Private Sub GetLocalSplbSum()
        sBiz.bizSpxxGetLocalSplbSumToCheckListBox(ckbLocal)
    End Sub

    ''' <summary>
    ''' 获取查询条件
    ''' </summary>
    Private Function getQrySql() As String
        Dim sSql As String = ""
        Try
            Dim sSplb As String = libSpxx.clsTTree.GetTreeViewAllCheckedNodeText(tvRemote)
            If sSplb.Length > 0 Then
                ' Drops the last three characters of the joined node text before wrapping it in
                ' ('...'). If that text is shorter than three characters, Remove throws, the error
                ' is traced and "" is returned.
                sSplb = sSplb.Remove(sSplb.Length - 3, 3)
                sSql = sSql & " 所属类别 in ('" & sSplb & "') "
            Else
                MsgBox("请选择商品类别", MsgBoxStyle.OkOnly, "示例商贸销售系统")
                sSql = ""
            End If
        Catch ex As Exception
            TraceError(ex)
        Finally
            GC.Collect()
        End Try
        Return sSql
    End Function


#Region "数据清理"
    Private Sub btnDealData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDealData.Click
        Dim frm As New frmDealData
        Try
            sBiz.sLog.AddLog("打开数据清理模块", sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, "")
            frm.StartPosition = FormStartPosition.CenterParent
            frm.WindowState = FormWindowState.Normal
            frm.sBiz = Me.sBiz
            frm.ShowDialog()
        Catch ex As Exception
            TraceError(ex)
        Finally
            ' Runs even if the dialog throws, so the modal form is always disposed.
            frm.Dispose()
            GC.Collect()
        End Try
    End Sub
#End Region

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmSP_SPXZ_V2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call GetRemoteSplbSum()
        Call GetLocalSplbSum()
        Call ShowReport()

        ' Runs last, after the category tree, local list and report have been filled.
        Call sBiz.bizAdsSetAdsense(WebBrowser1)
    End Sub

#Region "列出已分类的分类名称和数量"
    Private Sub ShowReport()
        Try
            ' The returned dataset replaces the bound field, so the report shows the refreshed
            ' counts.
            DsGSpxxLbtj1 = sBiz.sSpxxMod.sGSpxx.GetRemoteSplbTj(DsGSpxxLbtj1)
        Catch ex As Exception
            TraceError(ex)
        End Try
    End Sub
#End Region

#Region "获取远程类别"
    Private Sub GetRemoteSplbSum()
        Try
            DsGSplbSpxx1 = sBiz.sSpxxMod.sGSpxx.GetRemoteDictSplb(DsGSplbSpxx1)
            sBiz.sSpxxMod.sGSpxx.SetDictSplbTreeView(DsGSplbSpxx1, tvRemote)
            Me.tvRemote.ExpandAll()
        Catch ex As Exception
            TraceError(ex)
        End Try
    End Sub
#End Region

#Region "读取远程商品基本信息"
    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvRemote.AfterSelect
        Try
            Dim sSpMc As String = ""
            sSpMc = libSpxx.clsTTree.GetTreeViewSelectedNodeText(tvRemote)
            ' Products are queried only when a node with non-empty text is selected.
            If Not String.IsNullOrEmpty(sSpMc) Then
                DsGSpxxClick1 = sBiz.sSpxxMod.sGSpxx.GetGSpxxClickBySplb(DsGSpxxClick1, sSpMc)
            End If
        Catch ex As Exception
            TraceError(ex)
        End Try

    End Sub
#End Region

End Class
