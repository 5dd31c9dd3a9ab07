Imports PCLASS_B001.pub

''' <summary>
''' 商品进货: a purchase document (进货单). Choose goods by category or keyword; each line is entered
''' in frmSetup_spcg (price and quantity), which saves it in 商品采购 with its stock movement at
''' once. Save stores the document header with the total of its lines and starts a new document.
''' frmSP_JHXX_TH_V2 is the same screen for goods returned to the supplier.
''' </summary>
Public Class frmSP_JHXX_V2
    Public sBiz As bizSpxx.pub.clsTBizSpxx
    ''' <summary>进货 (EnumKcbdType_Spcg) or 采购退货 (EnumKcbdType_Spcgth).</summary>
    Protected enumKcbd As EnumKcbdType = EnumKcbdType.EnumKcbdType_Spcg
    Private DsSpxx1 As New libSpxx.dsSpxx
    Private DsSpcg1 As New libSpxx.dsSpcg

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmSP_JHXX_V2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sBiz.bizSpxxGetLocalSplbSumToTreeView(tvSplb)
        sBiz.bizSpxxGetSpxxFilterByTreeNode("", DsSpxx1)
        dgSpxx.DataSource = DsSpxx1
        dgSpxx.DataMember = "商品信息"
        ShowColumns(dgSpxx, "商品条码", "商品名称", "所属类别", "规格型号", "商品单位", "预设进价", "预设售价")
        dgSpcg.DataSource = DsSpcg1
        dgSpcg.DataMember = "商品采购"
        ShowColumns(dgSpcg, "商品条码", "参考进价", "数量", "上次进价", "操作时间")
        NewJhd()
    End Sub

    Private Shared Sub ShowColumns(ByVal dgIn As DataGridView, ByVal ParamArray strNames() As String)
        For Each col As DataGridViewColumn In dgIn.Columns
            col.Visible = Array.IndexOf(strNames, col.Name) >= 0
        Next
    End Sub

    ''' <summary>A new, empty document with its own 操作ID.</summary>
    Private Sub NewJhd()
        DsSpcg1.Clear()
        txtJhdCzid.Text = sBiz.sSpxxMod.sSpxx.GetCzID("JHD")
        txtYsdjh.Text = ""
        txtBz.Text = ""
        dtpJhrq.Value = Date.Today
        ShowSum()
    End Sub

    ''' <summary>应付金额: the lines' price × quantity (negative for a return).</summary>
    Private Sub ShowSum()
        Dim dSum As Decimal = 0
        For Each row As libSpxx.dsSpcg.商品采购Row In DsSpcg1.商品采购.Rows
            dSum += row.参考进价 * row.数量
        Next
        txtYfje.Text = dSum.ToString("0.00")
        txtSfje.Text = txtYfje.Text
    End Sub

    Private Sub tvSplb_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvSplb.AfterSelect
        txtKey.Text = ""
        sBiz.bizSpxxGetSpxxFilterByTreeNode(e.Node.Name, DsSpxx1)
    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Dim rlt As bizSpxx.pub.clsTResult.rltSpxxBdjg = sBiz.bizSpxxGetSpxxFilterByKeyword(txtKey.Text, DsSpxx1)
        tssHelp.Text = "找到商品" & Math.Max(rlt.iReturn, 0) & "种"
    End Sub

    ''' <summary>Enter finds the goods; a scanned barcode that finds exactly one goes straight to its line.</summary>
    Private Sub txtKey_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKey.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Call btnFind_Click(sender, e)
        If DsSpxx1.商品信息.Rows.Count = 1 AndAlso txtKey.Text.Trim <> "" Then Call btnAdd_Click(sender, e)
    End Sub

    ''' <summary>One line for the goods on the current row, entered and saved in frmSetup_spcg.</summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click, dgSpxx.DoubleClick
        If dgSpxx.CurrentRow Is Nothing OrElse dgSpxx.CurrentRow.DataBoundItem Is Nothing Then
            tssHelp.Text = "请先选择商品"
            Exit Sub
        End If
        Dim strSpCzid As String = CType(dgSpxx.CurrentRow.DataBoundItem, DataRowView).Row("操作ID").ToString
        Dim iLines As Integer = DsSpcg1.商品采购.Rows.Count
        Dim frm As New frmSetup_spcg
        frm.Init(sBiz, txtJhdCzid.Text, strSpCzid, DsSpcg1, enumKcbd)
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog(Me)
        If DsSpcg1.商品采购.Rows.Count > iLines Then
            tssHelp.Text = "已保存,当前库存:" & sBiz.sSpxxMod.sSpxx.GetCurKcslBySpczid(strSpCzid)
        End If
        ShowSum()
    End Sub

    ''' <summary>Stores the document header (the lines are saved already) and starts a new one.</summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If DsSpcg1.商品采购.Rows.Count = 0 Then
            tssHelp.Text = "请先添加商品"
            Exit Sub
        End If
        Dim dSfje As Decimal
        If Not Decimal.TryParse(txtSfje.Text.Trim, dSfje) Then
            tssHelp.Text = "请输入正确的实付金额"
            txtSfje.Focus()
            Exit Sub
        End If
        Try
            Dim dsJhd1 As New libSpxx.dsJhd
            Dim rowJhd As libSpxx.dsJhd.进货单Row = dsJhd1.进货单.New进货单Row
            rowJhd.操作ID = txtJhdCzid.Text
            rowJhd.供货商操作ID = txtGhs.Text.Trim
            rowJhd.进货日期 = dtpJhrq.Value.ToString("yyyy-MM-dd")
            rowJhd.应付金额 = CDbl(txtYfje.Text)
            rowJhd.实付金额 = CDbl(dSfje)
            rowJhd.优惠金额 = rowJhd.应付金额 - rowJhd.实付金额
            rowJhd.原始单据号 = txtYsdjh.Text.Trim
            rowJhd.操作员 = sBiz.sUserMod.gVVUserID
            rowJhd.操作时间 = Now
            rowJhd.备注 = txtBz.Text.Trim
            rowJhd.删除标志 = 0
            If sBiz.sSpxxMod.sSpxx.InsertJhd(rowJhd) > 0 Then
                tssHelp.Text = Me.Text & "单" & rowJhd.操作ID & "已保存,金额:" & txtYfje.Text
                NewJhd()
            Else
                tssHelp.Text = Me.Text & "单没有保存"
            End If
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            MsgBox("很抱歉，出错了:" & ex.Message)
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        NewJhd()
    End Sub

    Private Sub txtSfje_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSfje.KeyPress
        ' A return document has negative amounts, so the minus sign passes too.
        If e.KeyChar <> "-"c Then sBiz.sComm.KeyPressLimitNum(e)
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
