' Loads a mail list through the shared business object into a typed dataset bound to the grid.
' Rows are marked through the dataset's IsSelected column. The dataset, grid and help label are
' then handed to the business object for deletion or download. init must run before the form is
' shown, since Load searches immediately with sBiz and stDMail. A delete or download that returns
' a count above zero reloads the list.
Option Explicit On

Public Class frmDMail_Get

    '==========================================================
    '   零售管理系统| 总店中心
    '==========================================================

    ' 共同接口
    Private sBiz As bizSpxx.pub.clsTBizSpxx
    Private stDMail As libUser.clsTVVReg.DMailType
    Private DsDmail1 As libUser.dsDmail

    ''' <summary>
    ''' Stores the business object and casts the untyped mail argument; a failed cast is traced, and
    ''' stDMail keeps its previous value.
    ''' </summary>
    Public Sub init(ByVal sBizIn As bizSpxx.pub.clsTBizSpxx, ByVal stDMailIn As Object)
        Try

            Me.sBiz = sBizIn
            Me.stDMail = CType(stDMailIn, libUser.clsTVVReg.DMailType)
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnSearch.Click

        '   COMNT: 获取消息列表
        Me.sBiz.bizDMailDoDmailList(Me.DsDmail1, stDMail, dgSpxx)


    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnExit.Click

        Me.Close()

    End Sub
    Private Sub frmDMail_Get_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each load creates a new dataset before the first search fills its DMAIL table.
        Me.DsDmail1 = New libUser.dsDmail
        dgSpxx.DataSource = Me.DsDmail1
        dgSpxx.DataMember = "DMAIL"

        ' Calls the search handler directly so the list appears without a click.
        btnSearch_Click(sender, e)

    End Sub

    Private Sub ckbSelect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbSelect.CheckedChanged

        Try
            Dim iRow As Integer
            Dim drwDmail As DataRow

            ' Writes the text "True" or "False" into the IsSelected column of every bound row; the
            ' cell click handler compares against the same text.
            If ckbSelect.Checked = True Then
                For iRow = 0 To dgSpxx.RowCount - 1
                    drwDmail = TryCast(dgSpxx.Rows(iRow).DataBoundItem, DataRowView).Row
                    drwDmail.Item("IsSelected") = "True"
                Next
            Else
                For iRow = 0 To dgSpxx.RowCount - 1
                    drwDmail = TryCast(dgSpxx.Rows(iRow).DataBoundItem, DataRowView).Row
                    drwDmail.Item("IsSelected") = "False"
                Next
            End If



        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Sub

    Private Sub dgSpxx_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgSpxx.CellContentClick

        Try
            ' Only column 0 is handled. Its cell is set to the opposite of the row's IsSelected
            ' text, and anything other than "True" sets it to True.
            If e.ColumnIndex = 0 Then
                Dim drwDmail As DataRow

                drwDmail = TryCast(dgSpxx.Rows(e.RowIndex).DataBoundItem, DataRowView).Row
                If IsNothing(drwDmail.Item("IsSelected")) = False Then
                    If drwDmail.Item("IsSelected").ToString = "True" Then
                        dgSpxx.Item(0, e.RowIndex).Value = False
                    Else
                        dgSpxx.Item(0, e.RowIndex).Value = True
                    End If
                Else
                    dgSpxx.Item(0, e.RowIndex).Value = True
                End If


            End If

        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try

    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' Only a positive count from the business call triggers the refresh; zero or less leaves
        ' the grid as it is.
        If Me.sBiz.bizDMailDoDmailDelete(Me.DsDmail1, dgSpxx, lblHelp) > 0 Then
            btnSearch_Click(sender, e)
        End If

    End Sub

    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        If Me.sBiz.bizDMailDoDmailDownload(Me.DsDmail1, dgSpxx, lblHelp) > 0 Then
            btnSearch_Click(sender, e)
        End If

    End Sub

    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHelp.Click
        Help.ShowHelp(Me, "SPOS.chm", HelpNavigator.KeywordIndex, "接收商品信息")

    End Sub

End Class
