Imports PCLASS_B001.pub

''' <summary>
''' 库存报损报溢: choose goods by category or keyword, then 报损 (frmSetup_spbs, takes the quantity off
''' the stock) or 报溢 (frmSetup_spby, adds it); each saves one 库存信息 movement.
''' </summary>
Public Class frmSP_KCSY
    Public sBiz As bizSpxx.pub.clsTBizSpxx
    ''' <summary>
    ''' The filter calls refill this dataset in place, so the grid stays bound to it.
    ''' </summary>
    Private DsSpxx1 As New libSpxx.dsSpxx
    ''' <summary>
    ''' One stock dataset is handed to both the 报损 and 报溢 dialogs through Init.
    ''' </summary>
    Private DsKcxx1 As New libSpxx.dsKcxx

    Private Sub frmSP_KCSY_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The category tree is filled first; the Name of each node is the filter key used in
        ' tvSplb_AfterSelect.
        sBiz.bizSpxxGetLocalSplbSumToTreeView(tvSplb)
        ' An empty key gives the starting list before any category is chosen.
        sBiz.bizSpxxGetSpxxFilterByTreeNode("", DsSpxx1)
        dgSpxx.DataSource = DsSpxx1
        dgSpxx.DataMember = "商品信息"
        For Each col As DataGridViewColumn In dgSpxx.Columns
            ' The grid's columns come from the dataset. Only these are shown; the others, 操作ID
            ' among them, stay hidden but can still be read by CurSpCzid.
            col.Visible = Array.IndexOf(New String() {"商品条码", "商品名称", "所属类别", "规格型号", "商品单位", "预设售价", "库存下限"}, col.Name) >= 0
        Next
    End Sub

    Private Sub tvSplb_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvSplb.AfterSelect
        ' The keyword is cleared, so the box shows no keyword that the category list does not
        ' match.
        txtKey.Text = ""
        sBiz.bizSpxxGetSpxxFilterByTreeNode(e.Node.Name, DsSpxx1)
    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Dim rlt As bizSpxx.pub.clsTResult.rltSpxxBdjg = sBiz.bizSpxxGetSpxxFilterByKeyword(txtKey.Text, DsSpxx1)
        ' A negative iReturn is shown as 0 goods found.
        tssHelp.Text = "找到商品" & Math.Max(rlt.iReturn, 0) & "种"
    End Sub

    Private Sub txtKey_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKey.KeyDown
        If e.KeyCode = Keys.Enter Then Call btnFind_Click(sender, e)
    End Sub

    ''' <summary>The 操作ID of the goods on the current grid row, "" when none.</summary>
    Private Function CurSpCzid() As String
        ' No current row, or a row with no bound data, gives "".
        If dgSpxx.CurrentRow Is Nothing OrElse dgSpxx.CurrentRow.DataBoundItem Is Nothing Then Return ""
        Return CType(dgSpxx.CurrentRow.DataBoundItem, DataRowView).Row("操作ID").ToString
    End Function

    Private Sub btnBs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBs.Click
        Dim strCzid As String = CurSpCzid()
        If strCzid = "" Then
            tssHelp.Text = "请先选择商品"
            Exit Sub
        End If
        Dim frm As New frmSetup_spbs
        frm.Init(sBiz, strCzid, DsKcxx1)
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog(Me)
        ' The stock is shown after the dialog closes, whether the movement was saved or not.
        ShowKcsl(strCzid)
    End Sub

    Private Sub btnBy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBy.Click
        Dim strCzid As String = CurSpCzid()
        If strCzid = "" Then
            tssHelp.Text = "请先选择商品"
            Exit Sub
        End If
        Dim frm As New frmSetup_spby
        frm.Init(sBiz, strCzid, DsKcxx1)
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog(Me)
        ' As with 报损, the stock shown is read again after the dialog, saved or cancelled.
        ShowKcsl(strCzid)
    End Sub

    Private Sub ShowKcsl(ByVal strCzid As String)
        ' GetCurKcslBySpczid reads the stock held now, so the figure already includes a movement
        ' just saved.
        tssHelp.Text = "当前库存:" & sBiz.sSpxxMod.sSpxx.GetCurKcslBySpczid(strCzid)
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
