''' <summary>
''' 数据恢复: restores the local database from a file made by 数据备份 (frmDbBak). The backup
''' writes database jalderix (clsTSpxx.BackupDb), so the restore reads back into the same database.
''' </summary>
Public Class frmDbRes
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Using dlg As New OpenFileDialog
            dlg.Title = "选择备份文件"
            dlg.Filter = "备份文件(*.bak)|*.bak|所有文件(*.*)|*.*"
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                txtFile.Text = dlg.FileName
            End If
        End Using
    End Sub

    Private Sub btnRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestore.Click
        Dim strFile As String = txtFile.Text.Trim
        If strFile = "" Then
            lblMsg.Text = "请选择要恢复的备份文件!"
            Return
        End If
        ' The file name goes in as a quoted literal, written the way BackupDb writes it: the DISK
        ' clause of RESTORE is taken as a literal here (the SQL stand-in accepts no parameter there).
        Dim strSql As String = "restore database jalderix from disk='" & strFile.Replace("'", "''") & "' with replace"
        Me.Cursor = Cursors.WaitCursor
        Try
            sBiz.sSpxxMod.sSpxx.ExecuteSql(strSql)
            lblMsg.Text = "数据恢复成功:" & strFile
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            lblMsg.Text = "数据恢复失败:" & ex.Message
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
