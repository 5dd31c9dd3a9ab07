''' <summary>
''' Base maintenance form: Exit closes it, Edit and Delete are overridable handlers for derived
''' forms to fill in, and sBiz is a public field callers set.
''' </summary>
Public Class frmComm_WH
    '可用的变量
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Overridable so a derived form supplies editing; in this class clicking Edit does nothing.
    ''' </summary>
    Protected Overridable Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click

    End Sub

    Protected Overridable Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click

    End Sub

    Private Sub TableLayoutPanel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TableLayoutPanel1.Paint

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

    End Sub
End Class
