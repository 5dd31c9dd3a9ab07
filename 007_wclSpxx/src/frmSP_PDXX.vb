Imports PCLASS_B001.pub

''' <summary>
''' 库存盘点: the counted quantity of each goods is entered by barcode into the stocktake table PDXX
''' (also filled by 手机盘点下载). 比较 lists the counted goods with their book stock, the goods not
''' counted yet and the surplus/shortage (盘盈盘亏); 更新库存, after confirmation, books each
''' difference as 报溢 or 报损 and empties the stocktake table.
''' </summary>
Public Class frmSP_PDXX
    ''' <summary>
    ''' Never assigned in this form, so the caller must set it before showing: Load already reaches
    ''' the business layer through it, and every button uses it.
    ''' </summary>
    Public sBiz As bizSpxx.pub.clsTBizSpxx
    ''' <summary>
    ''' Reused for each barcode lookup in btnAdd_Click; the returned set replaces it, and its first
    ''' row supplies the goods name shown after a save.
    ''' </summary>
    Private DsSpxx1 As New libSpxx.dsSpxx

    Private Sub frmSP_PDXX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowPdxx()
    End Sub

    ''' <summary>Reloads the three lists from PDXX and the stock.</summary>
    Private Sub ShowPdxx()
        Try
            ' Each query gets a fresh DataSet, and only its first table is bound, so a query
            ' returning nothing leaves that grid unbound.
            dgPdxx.DataSource = FirstTable(sBiz.sSpxxMod.sSpxx.GetLocalPdxx(New DataSet))
            dgNotPd.DataSource = FirstTable(sBiz.sSpxxMod.sSpxx.GetLocalNotPdxx(New DataSet))
            dgDiff.DataSource = FirstTable(sBiz.sSpxxMod.sSpxx.GetLocalPdxx2Kcxx(New DataSet))
            ' The counts are the grid rows, one per goods as the queries return them, not the
            ' number of PDXX records.
            tssHelp.Text = "已盘商品" & dgPdxx.Rows.Count & "种,未盘商品" & dgNotPd.Rows.Count & "种"
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            MsgBox("出错了:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns Nothing for a null or empty DataSet; btnPost_Click reads that as "no records".
    ''' </summary>
    Private Shared Function FirstTable(ByVal dsIn As DataSet) As DataTable
        If dsIn Is Nothing OrElse dsIn.Tables.Count = 0 Then Return Nothing
        Return dsIn.Tables(0)
    End Function

    ''' <summary>当前操作员 as PDXX.CZY (the VV number), 0 before a login.</summary>
    Private Function CurCzy() As Integer
        Dim iCzy As Integer = 0
        Integer.TryParse(sBiz.sUserMod.gVVUserID, iCzy)
        Return iCzy
    End Function

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim iPdsl As Integer
        If txtSptm.Text.Trim = "" Then
            tssHelp.Text = "请输入商品条码"
            txtSptm.Focus()
            Exit Sub
        End If
        ' Zero passes on purpose: it records goods that were looked for and not found. Negative or
        ' non-numeric quantities are refused.
        If Not Integer.TryParse(txtPdsl.Text.Trim, iPdsl) OrElse iPdsl < 0 Then
            tssHelp.Text = "请输入正确的实盘数量"
            txtPdsl.Focus()
            Exit Sub
        End If
        Try
            ' The count is stored only for a barcode the goods table knows; the first matching
            ' row's name is used in the message.
            DsSpxx1 = sBiz.sSpxxMod.sSpxx.GetSpxxFindByBarCodeForPdxx(DsSpxx1, txtSptm.Text.Trim)
            If DsSpxx1.商品信息.Rows.Count = 0 Then
                tssHelp.Text = "没有找到此商品:" & txtSptm.Text.Trim
                Exit Sub
            End If
            Dim dsPdxx1 As New libSpxx.dsPdxx
            Dim rowPdxx As libSpxx.dsPdxx.PDXXRow = dsPdxx1.PDXX.NewPDXXRow
            ' 0 when no user is logged in, so such counts are stored under operator 0.
            rowPdxx.CZY = CurCzy()
            rowPdxx.SPTM = txtSptm.Text.Trim
            rowPdxx.PDSL = iPdsl
            rowPdxx.PDDATE = Now
            ' Each add inserts a new row, so scanning the same barcode again adds another record
            ' instead of changing the earlier one. On failure the boxes keep their text for
            ' another try.
            If sBiz.sSpxxMod.sSpxx.InsertPdxx(rowPdxx) > 0 Then
                ShowPdxx()
                tssHelp.Text = "已录入:" & DsSpxx1.商品信息(0).商品名称 & " " & iPdsl
                txtSptm.Text = ""
                txtPdsl.Text = ""
                txtSptm.Focus()
            Else
                tssHelp.Text = "盘点记录没有保存"
            End If
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            MsgBox("很抱歉，出错了:" & ex.Message)
        End Try
    End Sub

    Private Sub txtSptm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSptm.KeyDown
        ' Enter in the barcode box moves to the quantity, and Enter there saves, so a scan, a
        ' number and Enter make one record.
        If e.KeyCode = Keys.Enter Then txtPdsl.Focus()
    End Sub

    Private Sub txtPdsl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPdsl.KeyDown
        If e.KeyCode = Keys.Enter Then Call btnAdd_Click(sender, e)
    End Sub

    Private Sub txtPdsl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPdsl.KeyPress
        sBiz.sComm.KeyPressLimitNum(e)
    End Sub

    ''' <summary>Removes the counts of the goods on the current row of 已盘商品.</summary>
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If dgPdxx.CurrentRow Is Nothing OrElse dgPdxx.CurrentRow.DataBoundItem Is Nothing Then
            tssHelp.Text = "请先在已盘商品中选择商品"
            Exit Sub
        End If
        ' Deletes by barcode, so every stored count of that goods goes, not just the selected row;
        ' the bound query must supply a 商品条码 column.
        sBiz.sSpxxMod.sSpxx.DelLocalPdxx(CType(dgPdxx.CurrentRow.DataBoundItem, DataRowView).Row("商品条码").ToString)
        ShowPdxx()
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ShowPdxx()
        ' Shows the 盘盈盘亏 tab after reloading, so the differences can be checked before 更新库存.
        TabControl1.SelectedTab = tpDiff
    End Sub

    ''' <summary>
    ''' Books each surplus as 报溢 and each shortage as 报损, then empties the stocktake table.
    ''' </summary>
    Private Sub btnPost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPost.Click
        Try
            ' The differences are read again from the store, not from the grid, so the posting
            ' uses the current counts even if the grid is out of date.
            Dim dtDiff As DataTable = FirstTable(sBiz.sSpxxMod.sSpxx.GetLocalPdxx2Kcxx(New DataSet))
            If dtDiff Is Nothing OrElse dtDiff.Rows.Count = 0 Then
                tssHelp.Text = "没有盘点记录"
                Exit Sub
            End If
            If MsgBox("确定按盘点结果更新库存吗?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Me.Text) <> MsgBoxResult.Yes Then Exit Sub
            Dim dsKcxx1 As New libSpxx.dsKcxx
            Dim iCount As Integer = 0
            Dim strErr As String = ""
            For Each row As DataRow In dtDiff.Rows
                Dim dYk As Decimal = CDec(row("盈亏数量"))
                ' 盈亏数量 -3 posts 报损 of 3, 2 posts kcbd_by of 2, and 0 posts nothing.
                If dYk = 0 Then Continue For
                Dim enumType As EnumKcbdType = CType(IIf(dYk > 0, EnumKcbdType.kcbd_by, EnumKcbdType.报损), EnumKcbdType)
                ' Goods are posted by the row's 操作ID, with the absolute quantity passed as text.
                Dim rlt As bizSpxx.pub.clsTResult.rltSpbsSave = sBiz.bizSpbsSaveSpbsBySpCzidAndBsCount(dsKcxx1, enumType, row("操作ID").ToString, Math.Abs(dYk).ToString)
                If rlt.iReturn > 0 Then
                    iCount += 1
                Else
                    ' Each failure is listed by barcode with the business layer's message, and the
                    ' loop goes on to the rest.
                    strErr &= row("商品条码").ToString & ":" & rlt.strReturn & vbCrLf
                End If
            Next
            If strErr <> "" Then
                ' The stocktake stays, so the goods that failed can be posted again.
                MsgBox("以下商品没有更新库存:" & vbCrLf & strErr)
            Else
                sBiz.sSpxxMod.sSpxx.TruncateLocalPdxx()
            End If
            ShowPdxx()
            ' iCount counts successful postings only; skipped and failed rows are not included.
            tssHelp.Text = "已按盘点结果更新库存:" & iCount & "种商品"
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            MsgBox("很抱歉，出错了:" & ex.Message)
        End Try
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Empties the stocktake table without posting anything to stock.
        If MsgBox("确定清空所有盘点记录吗?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Me.Text) <> MsgBoxResult.Yes Then Exit Sub
        sBiz.sSpxxMod.sSpxx.TruncateLocalPdxx()
        ShowPdxx()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
