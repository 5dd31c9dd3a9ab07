''' <summary>
''' 库存预警: the goods whose stock has fallen below their 库存下限 (clsTSpxx.GetQryKcyj); the
''' keyword narrows the list to barcodes or names containing it.
''' </summary>
Public Class frmYJ_KCSL
    Public sBiz As bizSpxx.pub.clsTBizSpxx
    ''' <summary>
    ''' Filled again by every query, so the list reflects the stock at the time of the click.
    ''' </summary>
    Private dsKcyj As DataSet

    Private Sub frmYJ_KCSL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The list is shown at once on opening, with whatever keyword the box holds.
        Call btnQuery_Click(sender, e)
    End Sub

    Private Sub btnQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuery.Click
        Try
            ' The full list is fetched with no condition; the keyword is applied afterwards on the
            ' client through RowFilter.
            dsKcyj = sBiz.sSpxxMod.sSpxx.GetQryKcyj(New DataSet, "")
            If dsKcyj Is Nothing OrElse dsKcyj.Tables.Count = 0 Then
                dgKcyj.DataSource = Nothing
                tssHelp.Text = "没有低于库存下限的商品"
                Exit Sub
            End If
            Dim dv As DataView = dsKcyj.Tables(0).DefaultView
            ' The keyword is made literal for RowFilter LIKE: quotes are doubled, and [, % and *
            ' are wrapped in brackets. "[" is replaced first so that brackets added later are not
            ' escaped again. For example, 50% becomes 50[%].
            Dim strKey As String = txtKey.Text.Trim.Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]")
            If strKey <> "" Then
                ' A row matches when either its barcode or its name contains the keyword.
                dv.RowFilter = "商品条码 like '%" & strKey & "%' or 商品名称 like '%" & strKey & "%'"
            Else
                dv.RowFilter = ""
            End If
            dgKcyj.DataSource = dv
            ' dv.Count counts the rows left after the filter, not the whole result.
            tssHelp.Text = "低于库存下限的商品:" & dv.Count & "种"
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            MsgBox("出错了:" & ex.Message)
        End Try
    End Sub

    Private Sub txtKey_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKey.KeyDown
        ' Enter in the keyword box runs the same query as the button.
        If e.KeyCode = Keys.Enter Then Call btnQuery_Click(sender, e)
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
