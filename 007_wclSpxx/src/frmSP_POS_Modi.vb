''' <summary>
''' 修改商品: edits the quantity, price and discount of the current POS line. The POS fills the
''' labels and boxes, places the dialog next to the line (Top, Left, Height) and, on OK, parses the
''' three boxes into the line, so OK is only given when all three hold numbers.
''' </summary>
Public Class frmSP_POS_Modi
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    Private Sub frmSP_POS_Modi_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' The POS keeps one instance and shows it again for each edit: start on the quantity.
        If Me.Visible Then
            txtNewSpsl.Focus()
            txtNewSpsl.SelectAll()
        End If
    End Sub

    Private Function CheckInput() As Boolean
        Dim dSl As Double
        Dim dJg, dZkl As Decimal
        If Not Double.TryParse(txtNewSpsl.Text.Trim, dSl) OrElse dSl <= 0 Then
            MsgBox("请输入正确的数量", MsgBoxStyle.Information, "提示")
            txtNewSpsl.Focus()
            txtNewSpsl.SelectAll()
            Return False
        End If
        If Not Decimal.TryParse(txtSpjg.Text.Trim, dJg) OrElse dJg < 0 Then
            MsgBox("请输入正确的单价", MsgBoxStyle.Information, "提示")
            txtSpjg.Focus()
            txtSpjg.SelectAll()
            Return False
        End If
        If Not Decimal.TryParse(txtZkl.Text.Trim, dZkl) OrElse dZkl <= 0 OrElse dZkl > 100 Then
            MsgBox("请输入正确的折扣(如0.9或90)", MsgBoxStyle.Information, "提示")
            txtZkl.Focus()
            txtZkl.SelectAll()
            Return False
        End If
        txtNewSpsl.Text = txtNewSpsl.Text.Trim
        txtSpjg.Text = txtSpjg.Text.Trim
        txtZkl.Text = txtZkl.Text.Trim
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

    ''' <summary>Enter moves quantity → price → discount → OK.</summary>
    Private Sub txt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNewSpsl.KeyDown, txtSpjg.KeyDown, txtZkl.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            If sender Is txtNewSpsl Then
                txtSpjg.Focus()
                txtSpjg.SelectAll()
            ElseIf sender Is txtSpjg Then
                txtZkl.Focus()
                txtZkl.SelectAll()
            Else
                btnOK_Click(sender, e)
            End If
        End If
    End Sub

    Private Sub txt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNewSpsl.KeyPress, txtSpjg.KeyPress, txtZkl.KeyPress
        If Not IsNothing(sBiz) Then sBiz.sComm.KeyPressLimitNum(e)
    End Sub
End Class
