''' <summary>
''' 挂单: confirms holding the current sale (sale number lblXsd and amount lblJe, filled by the
''' caller) with a remark (txtBz); on OK the caller stores the held sale.
''' </summary>
Public Class Keep

    Private Sub Keep_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        txtBz.Focus()
    End Sub

    Private Sub txtBz_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBz.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            btnOK_Click(sender, e)
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
