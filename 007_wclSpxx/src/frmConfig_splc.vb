''' <summary>
''' 系统设置: the settings other screens read from the parameter table (clsTCsb key/value store,
''' keys "control.Checked" / "control.Text" under the same scope the readers use):
''' tpPrint: the receipt title and tail (txtPosPrnTitle/txtPosPrnTail, AllOperator), read by the
''' POS and 商品出货, which opens this form on tpPrint when they are empty;
''' tpSystem: the flow menus shown (ckbFlowLow/Mid/High, 有效) and the flow help page
''' (rbtFlowHigh, Global) read by the main window, and whether the sale date may be changed
''' (cbkChangeDate, AllOperator) read by the POS and 商品出货.
''' </summary>
Public Class frmConfig_splc
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    Private Sub frmConfig_splc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sCsb As libSpxx.clsTCsb = sBiz.sSpxxMod.sCsb
        txtPosPrnTitle.Text = sCsb.GetGlobalParaMemo("txtPosPrnTitle.Text", libSpxx.clsTCsb.EffectRange.AllOperator)
        txtPosPrnTail.Text = sCsb.GetGlobalParaMemo("txtPosPrnTail.Text", libSpxx.clsTCsb.EffectRange.AllOperator)
        ' Unset flow settings show the menus, as the main window reads them.
        ckbFlowLow.Checked = sBiz.sComm.IsTrueOrNullEmpty(sCsb.GetGlobalParaMemo("ckbFlowLow.Checked", libSpxx.clsTCsb.EffectRange.有效))
        ckbFlowMid.Checked = sBiz.sComm.IsTrueOrNullEmpty(sCsb.GetGlobalParaMemo("ckbFlowMid.Checked", libSpxx.clsTCsb.EffectRange.有效))
        ckbFlowHigh.Checked = sBiz.sComm.IsTrueOrNullEmpty(sCsb.GetGlobalParaMemo("ckbFlowHigh.Checked", libSpxx.clsTCsb.EffectRange.有效))
        If sCsb.GetGlobalParaMemo("rbtFlowHigh.Checked", libSpxx.clsTCsb.EffectRange.[Global]) = "True" Then
            rbtFlowHigh.Checked = True
        Else
            rbtFlowMid.Checked = True
        End If
        cbkChangeDate.Checked = sCsb.GetGlobalParaMemo("cbkChangeDate.Checked", libSpxx.clsTCsb.EffectRange.AllOperator).Contains("True")
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim sCsb As libSpxx.clsTCsb = sBiz.sSpxxMod.sCsb
        Try
            sCsb.InsertGlobalParaMemo("txtPosPrnTitle.Text", txtPosPrnTitle.Text, libSpxx.clsTCsb.EffectRange.AllOperator)
            sCsb.InsertGlobalParaMemo("txtPosPrnTail.Text", txtPosPrnTail.Text, libSpxx.clsTCsb.EffectRange.AllOperator)
            sBiz.bizCfgSetConfigValueByCheckBox(ckbFlowLow, libSpxx.clsTCsb.EffectRange.有效)
            sBiz.bizCfgSetConfigValueByCheckBox(ckbFlowMid, libSpxx.clsTCsb.EffectRange.有效)
            sBiz.bizCfgSetConfigValueByCheckBox(ckbFlowHigh, libSpxx.clsTCsb.EffectRange.有效)
            sCsb.InsertGlobalParaMemo("rbtFlowHigh.Checked", rbtFlowHigh.Checked.ToString, libSpxx.clsTCsb.EffectRange.[Global])
            sBiz.bizCfgSetConfigValueByCheckBox(cbkChangeDate, libSpxx.clsTCsb.EffectRange.AllOperator)
            lblMsg.Text = "设置已保存。"
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            lblMsg.Text = "保存失败:" & ex.Message
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
