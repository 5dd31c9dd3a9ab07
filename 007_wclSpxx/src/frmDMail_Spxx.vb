''' <summary>
''' A form for picking product rows and recipients, then handing both to sBiz to send. Products
''' reach the grid dgSpxx through DsSpxx2, loaded either by a text search in ExecuteFilter or by the
''' query that UctvSpLB1 builds in ExecuteFilter2, and an empty search falls back to that query. The
''' recipient tree has two parent nodes, VV_FRIEND and VV_SUPPLIER, each filled from GetVVInfo.
''' Checking nodes rebuilds a comma-separated ID list in txtVVReceive, which btnSend passes along
''' with the grid, dataset, price flag and memo. sBiz must be assigned before Load, because Load and
''' every query dereference it.
''' </summary>
Public Class frmDMail_Spxx
    Public sBiz As bizSpxx.pub.clsTBizSpxx
    Dim strNode As String
    Dim dsSpxxSelect As libSpxx.dsSpxx
    ''' <summary>
    ''' Number of checked recipient nodes, recounted on each AfterCheck; btnSelect reloads the tree
    ''' only when it is zero.
    ''' </summary>
    Dim iSelectNodeCount As Integer = 0
    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        Dim returnResult As New bizSpxx.pub.clsTResult.rltDmailSpxx()

        ' The receiver string carries a trailing comma, for example "12,34," for two checked
        ' nodes, and the result's strReturn is shown in lblHelp.
        returnResult = sBiz.bizDMailSendSpxxToVVUser(txtVVReceive.Text, dgSpxx, DsSpxx2, _
                            ckbSendPrice.Checked, txtMemo.Text)
        lblHelp.Text = returnResult.strReturn
    End Sub

    Private Sub frmDMail_Spxx_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Created before any filter runs, since both filter methods call Clear on it.
            DsSpxx2 = New libSpxx.dsSpxx
            displayIndexDataGridColumn()

            ' The range runs from 1900-01-01 to tomorrow, so it covers every date up to and
            ' including today.
            UctvSpLB1.InitFormPara(sBiz, Date.Parse("1900-01-01"), Today.AddDays(1))
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            MsgBox("出错了:" & ex.Message)
        End Try
    End Sub
    Private Sub displayIndexDataGridColumn()
        With dgSpxx
            ' This changes only the visual order; the Item(0, ...) calls elsewhere address columns
            ' by index, not display position.
            .Columns("colSelect").DisplayIndex = 0
        End With
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub ExecuteFilter(ByVal strSearch As String)
        Dim strTmp As String
        ' The placeholder prompt counts as an empty search.
        If strSearch = "输入条码|简码" Then
            strSearch = ""
        Else
            strSearch = strSearch.Trim
        End If
        If strSearch <> "" Then
            ' Doubling single quotes keeps the text from ending the quoted literal in the filter
            ' expression.
            Dim strEscaped As String = strSearch.Replace("'", "''")
            strTmp = " (商品简码 like '%" & strEscaped & "%') "
            ' The name column is matched against the encrypted form of the search text, not the
            ' plain text.
            strTmp = strTmp & " or (商品名称 like '%" & Replace(sBiz.sEncry.EncryptString(strSearch), "'", "''") & "%') "
            ' Code and name match on a substring but barcode needs an exact match: "123" finds
            ' code "A123B" but only barcode "123".
            strTmp = strTmp & " or (商品条码 = '" & strEscaped & "') "
            ' Clear, requery and rebind; DataMember selects the 商品信息 table in the dataset.
            DsSpxx2.Clear()
            DsSpxx2 = sBiz.sSpxxMod.sSpxx.GetQryLocalSpxx(DsSpxx2, strTmp)
            dgSpxx.DataSource = DsSpxx2
            dgSpxx.DataMember = "商品信息"
        Else
            ' With no search text the grid shows the UctvSpLB1 query instead.
            ExecuteFilter2()

        End If

    End Sub
    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        If txtSearch.Text = "输入条码|简码" Then
            txtSearch.Text = ""
        End If
        ExecuteFilter(txtSearch.Text)
    End Sub

    Private Sub txtSearch_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.GotFocus
        ' Clearing on focus removes the placeholder before typing.
        txtSearch.Text = ""
    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            ExecuteFilter(txtSearch.Text)
        End If
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Help.ShowHelp(Me, "SPOS.chm", HelpNavigator.KeywordIndex, "寄送商品信息")
    End Sub

    Private Sub ckbSelect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbSelect.CheckedChanged
        Dim i As Integer
        If ckbSelect.Checked = True Then
            ' Column 0 holds the checkbox, and each row is set to match ckbSelect.
            For i = 0 To dgSpxx.RowCount - 1
                dgSpxx.Item(0, i).Value = True
            Next
        Else
            For i = 0 To dgSpxx.RowCount - 1
                dgSpxx.Item(0, i).Value = False
            Next
        End If
    End Sub
    Private Sub dgSpxx_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgSpxx.CellContentClick
        Try
            ' Toggled by hand on content click; a null value counts as unchecked and becomes True.
            If e.ColumnIndex = 0 Then
                If Not IsNothing(dgSpxx.Item(0, e.RowIndex).Value) Then
                    If dgSpxx.Item(0, e.RowIndex).Value.ToString = "True" Then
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

    Private Sub tvVVInfo_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvVVInfo.AfterCheck
        ' The list is rebuilt from scratch each time, friends first and then suppliers, in tree
        ' order.
        txtVVReceive.Clear()
        iSelectNodeCount = 0
        Dim nod As TreeNode

        For Each nod In tvVVInfo.Nodes("VV_FRIEND").Nodes
            If nod.Checked = True Then
                txtVVReceive.Text += nod.Name + ","
                iSelectNodeCount += 1
            End If
        Next
        For Each nod In tvVVInfo.Nodes("VV_SUPPLIER").Nodes
            If nod.Checked = True Then
                txtVVReceive.Text += nod.Name + ","
                iSelectNodeCount += 1
            End If
        Next
        ToolTip1.SetToolTip(txtVVReceive, txtVVReceive.Text)
        ToolTip1.ShowAlways = True

    End Sub
    Private Sub tvFriend_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tvVVInfo.LostFocus
        ' The tree acts as a drop-down that hides itself when it loses focus.
        tvVVInfo.Visible = False
    End Sub
    Private Sub getNodesChild(ByVal strNodeName As String)
        ' Only the two parent names load anything; any other name does nothing.
        If strNodeName.Length > 0 Then
            Try
                If strNodeName = "VV_SUPPLIER" Then
                    getCoList()
                ElseIf strNodeName = "VV_FRIEND" Then
                    getFriendList()
                End If
            Catch ex As Exception
                PCLASS_B001.pub.clsTTrace.TraceError(ex)
            End Try
        End If
    End Sub
    Private Sub getCoList()
        Try
            Dim vvRow As libSpxx.dsVVInfo.VVINFORow
            Dim ds As New libSpxx.dsVVInfo

            ' Suppliers are rows with the supplier or producer flag and a positive VV_ID; the
            ' condition begins with "and" and is passed on unchanged.
            ds = sBiz.sSpxxMod.sSpxx.GetVVInfo(ds, "and (IS_SUPPLIER=1 or IS_PRODUCER=1) and (VV_ID>0)")

            tvVVInfo.Nodes("VV_SUPPLIER").Nodes.Clear()
            For Each vvRow In ds.VVINFO.Rows
                ' The node key is VV_ID, which AfterCheck joins into the receiver list; the label
                ' reads like "CO_NAME(42)".
                tvVVInfo.Nodes("VV_SUPPLIER").Nodes.Add(vvRow.VV_ID.ToString, vvRow.CO_NAME & "(" & vvRow.VV_ID.ToString & ")")
            Next
            tvVVInfo.Nodes("VV_SUPPLIER").ExpandAll()
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Sub
    Private Sub getFriendList()
        Try
            Dim vvRow As libSpxx.dsVVInfo.VVINFORow
            Dim ds As New libSpxx.dsVVInfo
            ' Friends are the complement: rows with neither flag set, with no VV_ID condition.
            ds = sBiz.sSpxxMod.sSpxx.GetVVInfo(ds, "and (not(IS_SUPPLIER=1 or IS_PRODUCER=1))")

            tvVVInfo.Nodes("VV_FRIEND").Nodes.Clear()
            For Each vvRow In ds.VVINFO.Rows
                tvVVInfo.Nodes("VV_FRIEND").Nodes.Add(vvRow.VV_ID.ToString, vvRow.VV_NAME & "(" & vvRow.VV_ID.ToString & ")")
            Next
            tvVVInfo.Nodes("VV_FRIEND").ExpandAll()
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Sub


    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        tvVVInfo.Visible = True
        tvVVInfo.Focus()
        ' Reloading clears the child nodes and their checks, so it happens only while nothing is
        ' checked.
        If iSelectNodeCount < 1 Then
            getFriendList()
            getCoList()
            tvVVInfo.ExpandAll()

        End If
    End Sub

    Private Sub UctvSpLB1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles UctvSpLB1.Validated
        ' Leaving UctvSpLB1 reruns its query into the grid.
        ExecuteFilter2()
    End Sub
    Private Sub ExecuteFilter2()
        Try
            DsSpxx2.Clear()
            DsSpxx2 = sBiz.sSpxxMod.sSpxx.GetQryLocalSpxx(DsSpxx2, UctvSpLB1.getQrySql)
            dgSpxx.DataSource = DsSpxx2
            dgSpxx.DataMember = "商品信息"
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Sub

    Private Sub tsmiMultSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiMultSelect.Click
        Try
            ' The context menu checks every selected row, and the menu item below unchecks them.
            For Each r As DataGridViewRow In dgSpxx.SelectedRows
                r.Cells(0).Value = True
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub 去多选ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 去多选ToolStripMenuItem.Click
        Try
            For Each r As DataGridViewRow In dgSpxx.SelectedRows
                r.Cells(0).Value = False
            Next
        Catch ex As Exception
        End Try
    End Sub
End Class
