''' <summary>
''' 商品信息(快速): barcode, name and price of goods the till does not know yet, or the price of
''' goods that have none (then the caller disables the barcode and name boxes). The caller fills the
''' boxes, and on OK reads them back and stores them, so OK needs a barcode, a name and a price.
''' </summary>
Public Class frmSP_SPXX_Spxx
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    Private Sub frmSP_SPXX_Spxx_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Start where something is to be typed: the name of unknown goods, else the price.
        If txtSPMC.Enabled Then
            txtSPMC.Focus()
            txtSPMC.SelectAll()
        Else
            txtDj.Focus()
            txtDj.SelectAll()
        End If
    End Sub

    Private Function CheckInput() As Boolean
        Dim dDj As Decimal
        If txtSpbm.Text.Trim = "" Then
            MsgBox("商品条码不能为空", MsgBoxStyle.Information, "提示")
            txtSpbm.Focus()
            Return False
        End If
        If txtSPMC.Text.Trim = "" Then
            MsgBox("商品名称不能为空", MsgBoxStyle.Information, "提示")
            txtSPMC.Focus()
            Return False
        End If
        If Not Decimal.TryParse(txtDj.Text.Trim, dDj) OrElse dDj < 0 OrElse dDj >= 1000000 Then
            MsgBox("请输入正确的售价", MsgBoxStyle.Information, "提示")
            txtDj.Focus()
            txtDj.SelectAll()
            Return False
        End If
        txtSpbm.Text = txtSpbm.Text.Trim
        txtSPMC.Text = txtSPMC.Text.Trim
        txtDj.Text = dDj.ToString
        Return True
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If CheckInput() Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub txt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSpbm.KeyDown, txtSPMC.KeyDown, txtDj.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            If sender Is txtDj Then
                btnOK_Click(sender, e)
            Else
                Me.SelectNextControl(CType(sender, Control), True, True, False, True)
            End If
        End If
    End Sub

    Private Sub txtDj_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDj.KeyPress
        If Not IsNothing(sBiz) Then sBiz.sComm.KeyPressLimitNum(e)
    End Sub
End Class
