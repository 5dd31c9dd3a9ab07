''' <summary>
''' 解挂: lists the held sales (kept by the business layer as one file per sale in its held-sale
''' folder) with number, amount, remark and time. The caller reads the chosen row's column 0, the
''' sale number, from dgMain after OK.
''' </summary>
Public Class DisKeep

    Private dtGdxx As New DataTable("GDXX")

    Private Sub DisKeep_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadGdxx()
    End Sub

    ''' <summary>Reads every held sale of the held-sale folder into the grid, oldest first.</summary>
    Public Sub LoadGdxx()
        dtGdxx = New DataTable("GDXX")
        dtGdxx.Columns.Add("销售单号", GetType(String))
        dtGdxx.Columns.Add("挂单金额", GetType(Decimal))
        dtGdxx.Columns.Add("备注", GetType(String))
        dtGdxx.Columns.Add("挂单时间", GetType(Date))
        Try
            Dim strPath As String = bizSpxx.pub.clsTBizSpxx.bizSpPosGetGdspPath()
            If IO.Directory.Exists(strPath) Then
                For Each strFile As String In IO.Directory.GetFiles(strPath, "*.xml")
                    Try
                        Dim ds As New libSpxx.dsSpxs
                        ds.ReadXml(strFile, XmlReadMode.IgnoreSchema)
                        Dim dJe As Decimal = 0
                        Dim strBz As String = ""
                        Dim dtTime As Date = IO.File.GetLastWriteTime(strFile)
                        For Each rowSp As libSpxx.dsSpxs.POS销售商品Row In ds.POS销售商品.Rows
                            If Not rowSp.Is销售总金额Null Then dJe += rowSp.销售总金额
                        Next
                        If ds.POS销售单.Rows.Count > 0 Then
                            Dim rowXs As libSpxx.dsSpxs.POS销售单Row = ds.POS销售单(0)
                            If Not rowXs.Is应付金额Null Then dJe = rowXs.应付金额
                            If Not rowXs.Is备注Null Then strBz = rowXs.备注
                            If Not rowXs.Is操作时间Null Then dtTime = rowXs.操作时间
                        End If
                        dtGdxx.Rows.Add(IO.Path.GetFileNameWithoutExtension(strFile), dJe, strBz, dtTime)
                    Catch ex As Exception
                        PCLASS_B001.pub.clsTTrace.TraceError(ex)
                    End Try
                Next
            End If
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
        dtGdxx.DefaultView.Sort = "挂单时间"
        dtGdxx.DefaultView.AllowNew = False   ' a list only: Mono's DataGrid throws entering an empty view that takes new rows
        dgMain.DataSource = dtGdxx.DefaultView
        If dtGdxx.Rows.Count > 0 Then
            dgMain.CurrentRowIndex = 0
            dgMain.Select(0)
            lblHelp.Text = "共有挂单" & dtGdxx.Rows.Count & "笔,请选择要解挂的销售单"
        Else
            lblHelp.Text = "没有挂单"
        End If
    End Sub

    Private Sub dgMain_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgMain.DoubleClick
        If dgMain.CurrentRowIndex >= 0 Then btnOK_Click(sender, e)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
