' Acts as a front end that passes its controls to sBiz: browsing reads the CSV named in txtFile
' into dsField, binds it to the grid and fills the field-mapping combo boxes, then import writes
' dsField to the database using those mappings. Import therefore depends on browse having run
' first.
Imports bizSpxx.pub
Public Class frmSP_IMPORT

    ''' <summary>
    ''' Must be assigned before any button is clicked.
    ''' </summary>
    Public sBiz As clsTBizSpxx

    '选择要导入的文件
    Private Sub btnBrower_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrower.Click
        Try
            sBiz.bizSpxxImportSpxxFromCsv(txtFile.Text, dsField)
            DataGridView1.DataSource = dsField
            ' Binds the grid to the first table only.
            DataGridView1.DataMember = dsField.Tables(0).TableName
            sBiz.bizSpxxImportSpxxShowFields(dsField, cbxSptm, cbxSpdw, cbxSpgg, cbxSpjj, cbxSplb, cbxSpmc, cbxSpsj, cbxSpys)
        Catch ex As Exception
            ' Load or mapping errors are shown here instead of escaping the handler.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnExportMb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportMb.Click
        Call sBiz.bizSpxxExportSpxxMbForCsv()
    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Call sBiz.bizSpxxImportSpxxIntoDb(dsField, ToolStripProgressBar1, txtResult, cbxSptm, cbxSpdw, cbxSpgg, cbxSpjj, cbxSplb, cbxSpmc, cbxSpsj, cbxSpys)
    End Sub


End Class
