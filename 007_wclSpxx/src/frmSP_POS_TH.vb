Imports PCLASS_B001.pub

''' <summary>
''' 顾客退货: the goods a customer brings back, by barcode and quantity. The lines are a sale with
''' negative quantities; 退货 saves them with the refund through clsTSpxx.InsertSpth, which puts the
''' goods back into stock, and starts a new return.
''' </summary>
Public Class frmSP_POS_TH
    Public sBiz As bizSpxx.pub.clsTBizSpxx
    Private DsSpxx1 As New libSpxx.dsSpxx
    Private DsSpxs1 As New libSpxx.dsSpxs
    Private strCzid As String = ""

    Private Sub frmSP_POS_TH_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dgSpth.DataSource = DsSpxs1
        dgSpth.DataMember = "POS销售商品"
        For Each col As DataGridViewColumn In dgSpth.Columns
            col.Visible = Array.IndexOf(New String() {"商品名称", "销售单价", "销售数量", "销售总金额", "操作时间"}, col.Name) >= 0
        Next
        NewTh()
    End Sub

    ''' <summary>A new, empty return with its own 操作ID.</summary>
    Private Sub NewTh()
        DsSpxs1.Clear()
        strCzid = sBiz.sSpxxMod.sSpxx.GetCzID("XSD")
        txtBz.Text = ""
        txtSl.Text = "1"
        ShowSum()
    End Sub

    ''' <summary>退款金额: the total of the lines, shown as a positive amount.</summary>
    Private Function ShowSum() As Decimal
        Dim dSum As Decimal = 0
        For Each row As libSpxx.dsSpxs.POS销售商品Row In DsSpxs1.POS销售商品.Rows
            dSum += row.销售总金额
        Next
        txtJe.Text = Math.Abs(dSum).ToString("0.00")
        Return dSum
    End Function

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim dSl As Decimal
        If Not Decimal.TryParse(txtSl.Text.Trim, dSl) OrElse dSl <= 0 Then
            tssHelp.Text = "请输入正确的退货数量"
            txtSl.Focus()
            Exit Sub
        End If
        If txtSptm.Text.Trim = "" Then
            tssHelp.Text = "请输入商品条码"
            txtSptm.Focus()
            Exit Sub
        End If
        Try
            DsSpxx1 = sBiz.sSpxxMod.sSpxx.GetSpxxFindByBarCode(DsSpxx1, txtSptm.Text.Trim)
            If DsSpxx1.商品信息.Rows.Count = 0 Then
                tssHelp.Text = "没有找到此商品:" & txtSptm.Text.Trim
                Exit Sub
            End If
            Dim rowSpxx As libSpxx.dsSpxx.商品信息Row = DsSpxx1.商品信息(0)
            If DsSpxx1.商品信息.Rows.Count > 1 Then
                ' Several goods share the barcode: the cashier picks one, as at the POS.
                Dim frm As New frmSP_POS_Select
                frm.sBiz = sBiz
                frm.dsSpxx1 = DsSpxx1
                frm.StartPosition = FormStartPosition.CenterParent
                If frm.ShowDialog(Me) <> Windows.Forms.DialogResult.OK OrElse frm.rowSpxx1 Is Nothing Then Exit Sub
                rowSpxx = frm.rowSpxx1
            End If
            If DsSpxs1.POS销售单.Rows.Count = 0 Then sBiz.bizSpPosAddNewXsxx(DsSpxs1, strCzid)
            Dim rlt As New bizSpxx.pub.clsTResult.rltSpxxPos
            ' A returned line is a sale line with a negative quantity.
            sBiz.bizSpPosAddNewLocalSpxxRow(rowSpxx, DsSpxs1, (-dSl).ToString, strCzid,
                                            DsSpxs1.POS销售商品.Rows.Count, ShowSum(), txtJe.Text, rlt)
            tssHelp.Text = rlt.strSaleStatus
            If rlt.iReturn > 0 Then
                txtSptm.Text = ""
                txtSl.Text = "1"
            End If
            ShowSum()
            txtSptm.Focus()
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            MsgBox("很抱歉，出错了:" & ex.Message)
        End Try
    End Sub

    Private Sub txtSptm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSptm.KeyDown
        If e.KeyCode = Keys.Enter Then Call btnAdd_Click(sender, e)
    End Sub

    Private Sub txtSl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSl.KeyPress
        sBiz.sComm.KeyPressLimitNum(e)
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If dgSpth.CurrentRow Is Nothing OrElse dgSpth.CurrentRow.DataBoundItem Is Nothing Then Exit Sub
        CType(dgSpth.CurrentRow.DataBoundItem, DataRowView).Row.Delete()
        DsSpxs1.POS销售商品.AcceptChanges()
        ShowSum()
    End Sub

    ''' <summary>Saves the return (header with the refund, lines, stock back in) and starts a new one.</summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If DsSpxs1.POS销售商品.Rows.Count = 0 Then
            tssHelp.Text = "请先添加退货商品"
            Exit Sub
        End If
        Try
            Dim dSum As Decimal = ShowSum()
            Dim rowHead As libSpxx.dsSpxs.POS销售单Row = DsSpxs1.POS销售单(0)
            rowHead.销售日期 = Now
            rowHead.应付金额 = dSum
            rowHead.实付金额 = dSum
            rowHead.备注 = ("顾客退货 " & txtBz.Text.Trim).Trim
            rowHead.操作时间 = Now
            sBiz.sSpxxMod.sSpxx.InsertSpth(DsSpxs1)
            sBiz.sLog.AddLog("顾客退货:" & rowHead.操作ID, sBiz.sUserMod.gVVUserID, txtJe.Text)
            tssHelp.Text = "退货单" & rowHead.操作ID & "已保存,退款金额:" & txtJe.Text
            NewTh()
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            MsgBox("很抱歉，出错了:" & ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
