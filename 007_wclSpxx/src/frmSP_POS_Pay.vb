''' <summary>
''' 收款: shows the amount due (lblJe, filled by the caller), takes the amount tendered (txtPay),
''' shows the change, a remark (txtBz) and how to print (cbxPrintType). OK only when the amount
''' tendered covers the amount due; the caller then saves the sale with the remark and print type.
''' </summary>
Public Class frmSP_POS_Pay
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    Private Sub frmSP_POS_Pay_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The print type chosen in the POS settings (Config, "cbxPrintType.Text") is the default.
        Dim strType As String = ""
        Try
            If Not IsNothing(sBiz) Then
                strType = sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("cbxPrintType.Text", libSpxx.clsTCsb.EffectRange.optHandId)
            End If
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
        If strType <> "" AndAlso cbxPrintType.Items.Contains(strType) Then
            cbxPrintType.Text = strType
        Else
            cbxPrintType.SelectedIndex = 0
        End If
        ShowZl()
    End Sub

    Private Sub frmSP_POS_Pay_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        txtPay.Focus()
        txtPay.SelectAll()
    End Sub

    ''' <summary>The amount due as shown in lblJe ("¥12.30", "12.30"): its digits, sign and decimal separator.</summary>
    Public Function GetYfje() As Decimal
        Dim strSep As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        Dim strJe As String = ""
        For Each c As Char In lblJe.Text
            If Char.IsDigit(c) OrElse c = "-"c OrElse strSep.Contains(c) Then strJe &= c
        Next
        Dim dJe As Decimal = 0
        Decimal.TryParse(strJe, dJe)
        Return dJe
    End Function

    ''' <summary>找零 = amount tendered - amount due; empty while the amount tendered is no number.</summary>
    Private Sub ShowZl()
        Dim dPay As Decimal
        If Decimal.TryParse(txtPay.Text.Trim, dPay) Then
            lblZl.Text = (dPay - GetYfje()).ToString("0.00")
        Else
            lblZl.Text = ""
        End If
    End Sub

    Private Sub txtPay_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPay.TextChanged
        ShowZl()
    End Sub

    Private Sub txtPay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPay.KeyPress
        If Not IsNothing(sBiz) Then sBiz.sComm.KeyPressLimitNum(e)
    End Sub

    Private Sub txt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPay.KeyDown, txtBz.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            btnOK_Click(sender, e)
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim dPay As Decimal
        If Not Decimal.TryParse(txtPay.Text.Trim, dPay) Then
            MsgBox("请输入实收金额", MsgBoxStyle.Information, "提示")
            txtPay.Focus()
            txtPay.SelectAll()
            Return
        End If
        If dPay < GetYfje() Then
            MsgBox("实收金额不足,请检查", MsgBoxStyle.Information, "提示")
            txtPay.Focus()
            txtPay.SelectAll()
            Return
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
