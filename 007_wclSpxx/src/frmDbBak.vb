''' <summary>
''' 数据备份: backs up the local database to a file the user picks, through clsTSpxx.BackupDb
''' (BACKUP DATABASE ... TO DISK). Opened as a tab from the system menu, and by the main window on
''' exit when the user answers that a backup is needed.
''' </summary>
Public Class frmDbBak
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    Private Sub frmDbBak_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 默认备份文件: 程序目录下按时间命名
        txtFile.Text = IO.Path.Combine(Application.StartupPath, "jalderix_" & Now.ToString("yyyyMMddHHmm") & ".bak")
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Using dlg As New SaveFileDialog
            dlg.Title = "选择备份文件"
            dlg.Filter = "备份文件(*.bak)|*.bak|所有文件(*.*)|*.*"
            dlg.FileName = IO.Path.GetFileName(txtFile.Text)
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                txtFile.Text = dlg.FileName
            End If
        End Using
    End Sub

    Private Sub btnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackup.Click
        Dim strFile As String = txtFile.Text.Trim
        If strFile = "" Then
            lblMsg.Text = "请选择备份文件!"
            Return
        End If
        Me.Cursor = Cursors.WaitCursor
        Try
            If sBiz.sSpxxMod.sSpxx.BackupDb(strFile) Then
                lblMsg.Text = "数据备份成功:" & strFile
            Else
                lblMsg.Text = "数据备份失败,请检查备份文件的路径!"
            End If
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
