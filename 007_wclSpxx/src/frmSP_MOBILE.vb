Imports PCLASS_B001.pub

''' <summary>
''' 手机盘点下载: the stocktake records collected on a handheld (phone or stocktake terminal) come
''' as the text file it exports, one record a line: barcode, counted quantity and, optionally, the
''' time of the count, separated by a comma, tab or space. 读取 shows the records; 下载 puts them into
''' the local stocktake table PDXX, where 库存盘点 compares them with the stock and posts the
''' differences.
''' </summary>
Public Class frmSP_MOBILE
    Public sBiz As bizSpxx.pub.clsTBizSpxx
    Private dtFile As DataTable
    Private DsPdxx1 As New libSpxx.dsPdxx

    Private Sub frmSP_MOBILE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtFile = New DataTable("盘点机记录")
        dtFile.Columns.Add("商品条码", GetType(String))
        dtFile.Columns.Add("实盘数量", GetType(Integer))
        dtFile.Columns.Add("盘点时间", GetType(Date))
        dgFile.DataSource = dtFile
        ShowLocal()
    End Sub

    ''' <summary>当前操作员 as PDXX.CZY (the VV number), 0 before a login.</summary>
    Private Function CurCzy() As Integer
        Dim iCzy As Integer = 0
        Integer.TryParse(sBiz.sUserMod.gVVUserID, iCzy)
        Return iCzy
    End Function

    ''' <summary>The records in the local stocktake table taken by this operator.</summary>
    Private Sub ShowLocal()
        DsPdxx1 = sBiz.sSpxxMod.sSpxx.GetPdxx(DsPdxx1, CurCzy())
        dgLocal.DataSource = DsPdxx1
        dgLocal.DataMember = "PDXX"
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        If OpenFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            txtFile.Text = OpenFileDialog1.FileName
            Call btnLoad_Click(sender, e)
        End If
    End Sub

    ''' <summary>Reads the handheld's file into the list; lines that are not a record are counted and left out.</summary>
    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        dtFile.Clear()
        If Not IO.File.Exists(txtFile.Text.Trim) Then
            tssHelp.Text = "找不到盘点文件:" & txtFile.Text.Trim
            Exit Sub
        End If
        Dim iBad As Integer = 0
        Try
            For Each strLine As String In IO.File.ReadAllLines(txtFile.Text.Trim, System.Text.Encoding.Default)
                If strLine.Trim = "" Then Continue For
                Dim strParts() As String = strLine.Trim.Split(New Char() {","c, ControlChars.Tab, " "c}, 3, StringSplitOptions.RemoveEmptyEntries)
                Dim iSl As Integer
                Dim dtPd As Date = Now
                If strParts.Length < 2 OrElse Not Integer.TryParse(strParts(1).Trim, iSl) OrElse iSl < 0 Then
                    iBad += 1
                    Continue For
                End If
                If strParts.Length > 2 AndAlso Not Date.TryParse(strParts(2).Trim, dtPd) Then dtPd = Now
                dtFile.Rows.Add(strParts(0).Trim, iSl, dtPd)
            Next
            tssHelp.Text = "读取盘点记录" & dtFile.Rows.Count & "条" & IIf(iBad > 0, ",无法识别" & iBad & "行", "").ToString
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            MsgBox("读取盘点文件出错:" & ex.Message)
        End Try
    End Sub

    ''' <summary>Puts the records read into the local stocktake table.</summary>
    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        If dtFile.Rows.Count = 0 Then
            tssHelp.Text = "请先读取盘点文件"
            Exit Sub
        End If
        Dim iCount As Integer = 0
        Try
            Dim dsPdxxNew As New libSpxx.dsPdxx
            For Each row As DataRow In dtFile.Rows
                Dim rowPdxx As libSpxx.dsPdxx.PDXXRow = dsPdxxNew.PDXX.NewPDXXRow
                rowPdxx.CZY = CurCzy()
                rowPdxx.SPTM = row("商品条码").ToString
                rowPdxx.PDSL = CInt(row("实盘数量"))
                rowPdxx.PDDATE = CDate(row("盘点时间"))
                If sBiz.sSpxxMod.sSpxx.InsertPdxx(rowPdxx) > 0 Then iCount += 1
            Next
            ' The list is emptied so the same records are not put in twice.
            dtFile.Clear()
            sBiz.sLog.AddLog("手机盘点下载:" & iCount & "条", sBiz.sUserMod.gVVUserID, txtFile.Text.Trim)
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            MsgBox("很抱歉，出错了:" & ex.Message)
        End Try
        ShowLocal()
        TabControl1.SelectedTab = tpLocal
        tssHelp.Text = "已下载" & iCount & "条盘点记录到本地盘点表,请到库存盘点中核对并更新库存"
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
