Imports PCLASS_B001.pub

''' <summary>
''' 商品调价: the new sale price of one goods. Save records the change in 商品调价 (older changes
''' of the goods are marked deleted, as frmSP_SPXS does), sets 商品信息.预设售价 and closes with OK;
''' the caller (frmSP_BDJG) then reads txtYxsj.
''' </summary>
Public Class frmSetup_spjg
    Private sBiz As bizSpxx.pub.clsTBizSpxx
    Private gSpCzid As String = ""
    ''' <summary>
    ''' Supplies the history shown in dgSptj and the typed table that btnSave creates its new 商品调价
    ''' row from.
    ''' </summary>
    Private dsSptj1 As New libSpxx.dsSptj
    ''' <summary>
    ''' The goods' current preset price. It stays 0 when the goods is not found or its 预设售价 is null.
    ''' Save writes it as 原先售价 and as the old price in the log.
    ''' </summary>
    Private dYsj As Decimal = 0

    ''' <summary>Call before showing: the goods' 操作ID whose price changes.</summary>
    Public Sub Init(ByVal sBizIn As bizSpxx.pub.clsTBizSpxx, ByVal strSpCzid As String)
        sBiz = sBizIn
        gSpCzid = strSpCzid
    End Sub

    Private Sub frmSetup_spjg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblSpCzid.Text = gSpCzid
        ' Whether the goods exists is decided by the local 商品信息 row. Without it, Save is disabled
        ' and both price boxes show 0.00.
        Dim rowSpxx As libSpxx.dsSpxx.商品信息Row = sBiz.sSpxxMod.sSpxx.GetLocalSpxxRowByCzid(gSpCzid)
        If rowSpxx IsNot Nothing Then
            Dim rlt As bizSpxx.pub.clsTResult.rltSpxxSpxx = sBiz.bizSpxxGetSpxxBySpCzid(gSpCzid)
            txtSptm.Text = rlt.strSptm
            txtSpmc.Text = rlt.strSpmc
            If Not rowSpxx.Is预设售价Null Then dYsj = rowSpxx.预设售价
        Else
            btnSave.Enabled = False
            tssHelp.Text = "没有该商品"
        End If
        txtYsj.Text = dYsj.ToString("0.00")
        ' The new price starts equal to the old one, so pressing Save unchanged records a change
        ' to the same price.
        txtYxsj.Text = txtYsj.Text
        ShowSptjHis()
    End Sub

    Private Sub ShowSptjHis()
        Try
            ' Errors are only traced. The grid then keeps whatever it was bound to before.
            dsSptj1 = sBiz.sSpxxMod.sSpxx.GetLocalHisSptjBySpCzid(dsSptj1, gSpCzid)
            dgSptj.DataSource = dsSptj1
            dgSptj.DataMember = "商品调价"
        Catch ex As Exception
            clsTTrace.TraceError(ex)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim dXsj As Decimal
        ' Text that does not parse, or a negative value, is refused and the dialog stays open;
        ' zero is accepted. For example, " 8.5 " gives 8.5, while "-1" and "abc" are refused.
        If Not Decimal.TryParse(txtYxsj.Text.Trim, dXsj) OrElse dXsj < 0 Then
            tssHelp.Text = "请输入正确的售价"
            txtYxsj.Focus()
            Exit Sub
        End If
        Try
            ' The row is built from dsSptj1's table but never added to it; it goes only to
            ' InsertLocalSptjByRow.
            Dim rowSptj As libSpxx.dsSptj.商品调价Row = dsSptj1.商品调价.New商品调价Row
            rowSptj.操作ID = sBiz.sComm.GetCZID("311", 0)
            rowSptj.商品操作ID = gSpCzid
            rowSptj.商品条码 = txtSptm.Text
            rowSptj.门市编号 = sBiz.sSpxxMod.sSpxx.gVvCoId
            rowSptj.原先售价 = dYsj
            rowSptj.预设售价 = dXsj
            rowSptj.操作时间 = Now
            rowSptj.删除标志 = 0
            ' The older changes are removed before the insert, so the row about to be inserted is
            ' not among those this call touches.
            sBiz.sSpxxMod.sSpxx.DeleteLocalSptjBySpCzid(gSpCzid)
            ' Because of AndAlso, the price in 商品信息 is updated only after the insert returns a
            ' positive count. If either count is 0, the dialog stays open with a message.
            If sBiz.sSpxxMod.sSpxx.InsertLocalSptjByRow(rowSptj) > 0 AndAlso sBiz.sSpxxMod.sSpxx.UpdateSpxxPriceByCzid(gSpCzid, dXsj) > 0 Then
                sBiz.sLog.AddLog("商品调价:" & dYsj.ToString("0.00") & "→" & dXsj.ToString("0.00"), sBiz.sUserMod.gVVUserID, gSpCzid)
                ' Rewritten with the parsed value so the caller reads a plain number. For example,
                ' " 8.5 " becomes "8.5".
                txtYxsj.Text = dXsj.ToString
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                tssHelp.Text = "调价没有保存"
            End If
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            MsgBox("很抱歉，出错了:" & ex.Message)
        End Try
    End Sub

    Private Sub txtYxsj_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtYxsj.KeyPress
        ' Key filtering is left to sComm.KeyPressLimitNum; Save still parses and checks the text
        ' itself.
        sBiz.sComm.KeyPressLimitNum(e)
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
