''' <summary>
''' Loads a CSV file through sBiz into the shared data set dsField, shows it in the grid and fills
''' seven combo boxes from its fields. Import then hands dsField and the same combo boxes to sBiz,
''' which writes the rows to the database and reports through the progress bar and result box.
''' Loading must run before import, because import reads what loading put into dsField.
''' </summary>
Public Class frmVVIMPORT
    ''' <summary>
    ''' Not created here, so the caller must assign it before any button is clicked.
    ''' </summary>
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    Private Sub btnBrower_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrower.Click
        Try
            sBiz.bizFriendImportContactFromCsv(txtFile.Text, dsField)
            DataGridView1.DataSource = dsField
            ' Binds to the first table, so at least one table must exist after loading.
            DataGridView1.DataMember = dsField.Tables(0).TableName


            sBiz.bizFriendImportContactShowFields(dsField, _
                                            cbxVVName, _
                                            cbxVVQQ, _
                                            cbxVVEmail, _
                                            cbxCOName, _
                                            cbxVVTel, _
                                            cbxVVMobile, _
                                            cbxCOAddr)
        Catch ex As Exception
            ' Failures are traced and shown to the user; the grid may already show data while the
            ' lists stay unfilled.
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnExportMb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportMb.Click
        sBiz.bizFriendExportContactMbForCsv()
    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        ' Passes the combo boxes in the same order used when loading filled them.
        sBiz.bizFriendImportContactIntoDb(dsField, _
                                          ToolStripProgressBar1, _
                                          txtResult, _
                                          cbxVVName, _
                                          cbxVVQQ, _
                                          cbxVVEmail, _
                                          cbxCOName, _
                                          cbxVVTel, _
                                          cbxVVMobile, _
                                          cbxCOAddr)

        ' On a modal form this closes it and returns OK to the caller.
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
