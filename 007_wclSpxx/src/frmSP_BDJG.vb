' A goods maintenance window. The left tree picks a category and the search box takes a keyword,
' and either one fills the DsSpxx2 goods table. That table is shown in dgSpxx through
' BindingSource1. Enter or a double-click on the grid opens the price dialog, which writes the new
' preset price back into the selected row. Add, modify, import, category and cleanup dialogs open
' modally and share sBiz, and most of them rebuild the tree afterwards. strSelectedNode is set by
' the tree and read when searching, adding and modifying; sBiz is read from Load onward, so it
' must be assigned before the form is shown.
Imports PCLASS_B001

Public Class frmSP_BDJG
    ''' <summary>
    ''' Shared business object, handed unchanged to every dialog this form opens and used for
    ''' logging, queries and the tree refresh.
    ''' </summary>
    Public sBiz As bizSpxx.pub.clsTBizSpxx
    ''' <summary>
    ''' Text of the selected tree node, stays empty until a node is chosen; an empty search box
    ''' filters by it, and new goods take it as their category.
    ''' </summary>
    Private strSelectedNode As String = ""

    ''' <summary>
    ''' 重载窗体响应
    ''' </summary>
    ''' <param name="msg"></param>
    ''' <param name="keyData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        '回车键操作响应
        If keyData = Keys.Enter And dgSpxx.Focused Then
            ' Enter on the goods grid opens the price setting. After EditData the key still goes
            ' to the base class, so the default Enter handling also runs.
            Call EditData()
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmSP_BDJG_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Categories are refreshed first so the tree is filled; CheckButton then disables the
            ' row buttons while the grid has no current row.
            Call actRefreshSpfl(sender, e)
            ToolTip1.SetToolTip(dgSpxx, "请双点表格的第一列左边进入价格设置")
            Call CheckButton()
        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
            MsgBox("出错了:" & ex.Message)
        End Try
    End Sub

#Region "目录节点事件"
    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        ' The box is cleared first so that btnFind takes the tree-node branch rather than a
        ' leftover keyword.
        txtSearch.Text = ""
        Try

            '获取选中目录节点字符串
            strSelectedNode = libSpxx.clsTTree.GetTreeViewSelectedNodeText(TreeView1)
            ' Only user selections trigger a search; a selection made by code (action Unknown)
            ' only updates strSelectedNode.
            Select Case e.Action
                Case TreeViewAction.ByKeyboard
                    Call btnFind_Click(sender, e)
                Case TreeViewAction.ByMouse
                    Call btnFind_Click(sender, e)
            End Select
        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
        End Try
    End Sub

#End Region

#Region "商品录入窗体"
    '//显示商品录入窗体
    Private Sub ShowSpSpxxForm()
        Dim sfrm As New frmSP_SPXX
        Try
            sfrm.sBiz = sBiz
            sBiz.sLog.AddLog("打开商品信息录入模块", sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, "")
            sfrm.WindowState = FormWindowState.Normal
            ' Reached from btnFind when the keyword result sets bShowAddSpxx; the searched text is
            ' carried over as the barcode and locked.
            sfrm.txtSptm.Text = txtSearch.Text
            sfrm.txtSptm.Enabled = False
            sfrm.StartPosition = FormStartPosition.CenterParent

            sfrm.btnAdd.Visible = False
            sfrm.ShowDialog()
        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
        Finally
            sfrm.Dispose()
        End Try
    End Sub
#End Region

#Region "按钮事件"
    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Try
            Dim rlt As bizSpxx.pub.clsTResult.rltSpxxBdjg
            ' The placeholder prompt counts as an empty search, so it falls through to the tree
            ' filter.
            If txtSearch.Text = "输入条码|名称" Then
                txtSearch.Text = ""
            End If
            ' Whitespace-only input also uses the tree filter; a real keyword is passed untrimmed.
            If txtSearch.Text.Trim.Length = 0 Then
                '//获取树的分类
                Call sBiz.bizSpxxGetSpxxFilterByTreeNode(strSelectedNode, DsSpxx2)
            Else
                ' This new instance is replaced at once by the value the keyword query returns.
                rlt = New bizSpxx.pub.clsTResult.rltSpxxBdjg
                rlt = sBiz.bizSpxxGetSpxxFilterByKeyword(txtSearch.Text, DsSpxx2)
                If rlt.bShowAddSpxx Then
                    Call ShowSpSpxxForm()
                End If
            End If
            ' Focus goes to the grid after each search, so the next Enter reaches EditData through
            ' ProcessCmdKey.
            CheckButton()
            dgSpxx.Focus()
        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
        End Try
    End Sub
    Private Sub txtSearch_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' ProcessCmdKey sees this Enter first but only edits when the grid has focus, so Enter
            ' in the box only searches.
            Call btnFind_Click(sender, e)
        End If
    End Sub

#Region "价格设置，修改商品信息"
    '/价格设置
    Private Sub actSpxxEditClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click, 调价EToolStripMenuItem.Click
        EditData()
    End Sub

#End Region

    Private Sub txtSearch_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.GotFocus
        ' Each time the box gains focus, the previous keyword or placeholder is discarded.
        txtSearch.Text = ""
    End Sub

    Private Sub actSpxxAddClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    btnAdd.Click, _
    添加普通商品AToolStripMenuItem.Click

        '判断当前商品是否属于零称类，如果是零称类跳转到增加零称类的录入窗口
        If strSelectedNode.Contains("零称") Then
            Call btnAddLc_Click(sender, e)
            Exit Sub
        End If

        Dim iRow As libSpxx.dsSpxx.商品信息Row
        Dim i As Integer
        Dim frm As New frmSP_SPXX
        frm.sBiz = sBiz
        Try
            sBiz.sLog.AddLog("打开商品信息录入模块", sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, "")
            frm.WindowState = FormWindowState.Normal
            frm.StartPosition = FormStartPosition.Manual

            frm.Top = dgSpxx.Top + 100
            frm.Left = dgSpxx.Left + 200
            frm.Width = 600

            ' A Nothing growSpxx puts the dialog in add mode, whereas btnModi_Click passes an
            ' existing row.
            frm.gstrSplb = strSelectedNode
            frm.txtSpmc.Focus()

            frm.growSpxx = Nothing
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                iRow = DsSpxx2.商品信息.New商品信息Row

                ' Values are copied by column index, so growSpxxInsert must have the same column
                ' count and order as 商品信息; the row is added locally and the grid shows it without
                ' a re-query.
                For i = 0 To CType(DsSpxx2.商品信息, DataTable).Columns.Count - 1
                    iRow.Item(i) = frm.growSpxxInsert.Item(i)
                Next
                DsSpxx2.商品信息.Add商品信息Row(iRow)
            End If

            ' Tree counts are rebuilt whether the dialog was confirmed or cancelled.
            Call sBiz.bizSpxxGetLocalSplbSumToTreeView(TreeView1)

        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
        Finally
            frm.Dispose()
        End Try

    End Sub

    Private Sub btnModi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModi.Click, 修改商品信息MToolStripMenuItem.Click

        Dim iRow As libSpxx.dsSpxx.商品信息Row
        Dim frm As frmSP_SPXX

        ' With no current row the click does nothing.
        If Not IsNothing(BindingSource1.Current) Then
            iRow = CType(CType(BindingSource1.Current, DataRowView).Row, libSpxx.dsSpxx.商品信息Row)
            frm = New frmSP_SPXX
            frm.sBiz = sBiz
            Try

                sBiz.sLog.AddLog("打开商品信息录入模块", sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, "")
                frm.WindowState = FormWindowState.Normal
                frm.StartPosition = FormStartPosition.Manual

                frm.Top = dgSpxx.Top + 100
                frm.Left = dgSpxx.Left + 200
                frm.Width = 600

                frm.gstrSplb = strSelectedNode
                frm.txtSpmc.Focus()
                frm.txtSptm.Enabled = False
                ' Passing the existing row puts the dialog in modify mode; the barcode stays
                ' locked (above) so it cannot change.
                frm.growSpxx = iRow
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    iRow = frm.growSpxx
                End If
                Call sBiz.bizSpxxGetLocalSplbSumToTreeView(TreeView1)

            Catch ex As Exception
                pub.clsTTrace.TraceError(ex)
            Finally
                frm.Dispose()
            End Try

        End If

    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click, 删除DToolStripMenuItem.Click
        '//deleterows for datagridview
        Call sBiz.bizSpxxDeleteSpxxRows(dgSpxx, DsSpxx2)
    End Sub

    Private Sub btnAddLc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加零称商品LToolStripMenuItem.Click, btnAddLc.Click

        Dim frm As New frmSP_SPXX_LC
        frm.sBiz = sBiz
        Try
            sBiz.sLog.AddLog("打开商品信息录入模块", sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, "")
            frm.WindowState = FormWindowState.Normal
            frm.StartPosition = FormStartPosition.Manual

            frm.Top = dgSpxx.Top + 100
            frm.Left = dgSpxx.Left + 200
            frm.Width = 600

            ' The category is always 零称类, whatever node is selected; on OK the grid is reloaded by
            ' a search instead of copying a row.
            frm.gstrSplb = "零称类"
            frm.txtSpmc.Focus()
            frm.growSpxx = Nothing
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                '//更新DATAGRIDVIEW的DATASOURCE
                Call btnFind_Click(sender, e)
            End If
        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
        Finally
            frm.Dispose()
        End Try
    End Sub
#End Region


    Private Sub dgSpxx_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgSpxx.DoubleClick
        Call actSpxxEditClick(sender, e)
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' Opens the compiled help at the 商品信息 keyword in its index.
        Help.ShowHelp(Me, "SPOS.chm", HelpNavigator.KeywordIndex, "商品信息")
    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click, 导入商品信息IToolStripMenuItem.Click
        Dim frm As New frmSP_IMPORT
        frm.sBiz = sBiz
        Try
            sBiz.sLog.AddLog("打开商品信息导入模块", sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, "")
            frm.WindowState = FormWindowState.Normal
            frm.StartPosition = FormStartPosition.Manual

            frm.Top = dgSpxx.Top + 100
            frm.Left = dgSpxx.Left + 200
            frm.Width = 700

            ' Only a confirmed import reloads the grid, but the tree counts are rebuilt either
            ' way.
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Call btnFind_Click(sender, e)
            End If

            Call sBiz.bizSpxxGetLocalSplbSumToTreeView(TreeView1)
        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
        Finally
            frm.Dispose()
        End Try

    End Sub

    Private Sub mnuSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectAll.Click
        dgSpxx.SelectAll()
    End Sub

    Private Sub mnuExportSpxxMb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExportSpxxMb.Click
        sBiz.bizSpxxExportSpxxMbForCsv()
    End Sub

    Private Sub dgSpxx_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgSpxx.RowPrePaint
        ' Skips indexes beyond the grid's rows before indexing into Rows.
        If e.RowIndex >= dgSpxx.RowCount Then Exit Sub
        Dim r As DataGridViewRow = dgSpxx.Rows(e.RowIndex)
        Try
            ' Column 7 holds an 8-digit hex ARGB value: "FF00FF00" parses in base 16 to -16711936,
            ' which FromArgb turns into opaque green. Other lengths are ignored, and an empty cell
            ' or non-hex text throws into the empty catch, so that cell keeps its default colour.
            Dim s As String = r.Cells(7).Value.ToString
            If s.Length = 8 Then
                r.Cells(7).Style.BackColor = System.Drawing.Color.FromArgb(Convert.ToInt32(s, 16))
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub 目录清理DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 目录清理DToolStripMenuItem.Click, ToolStripButton3.Click
        Dim from As New frmDealData
        Try
            sBiz.sLog.AddLog("打开数据清理模块", sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, "")
            from.StartPosition = FormStartPosition.CenterParent
            from.WindowState = FormWindowState.Normal
            from.sBiz = sBiz
            from.ShowDialog()
        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
        End Try


    End Sub



#Region "其它基本函数"
    Private Sub CheckButton()
        ' Only Delete, Edit and Modify depend on a current row; every other button stays enabled
        ' in both branches.
        If Not IsNothing(BindingSource1.Current) Then
            btnAdd.Enabled = True
            btnDel.Enabled = True
            btnEdit.Enabled = True
            btnExit.Enabled = True
            btnFind.Enabled = True
            btnHelp.Enabled = True
            btnImport.Enabled = True
            btnModi.Enabled = True
        Else
            btnAdd.Enabled = True
            btnDel.Enabled = False
            btnEdit.Enabled = False
            btnExit.Enabled = True
            btnFind.Enabled = True
            btnHelp.Enabled = True
            btnImport.Enabled = True
            btnModi.Enabled = False
        End If
    End Sub

    Private Sub EditData()
        Try
            Dim growSpxx As libSpxx.dsSpxx.商品信息Row
            ' CurrentRow is checked, but the row actually edited is BindingSource1.Current, which
            ' the bound grid keeps on the same record.
            If Not IsNothing(dgSpxx.CurrentRow) Then
                growSpxx = CType(CType(BindingSource1.Current, DataRowView).Row, libSpxx.dsSpxx.商品信息Row)
                If Not IsNothing(growSpxx) Then
                    ' 操作ID identifies the goods record that frmSetup_spjg loads through Init.
                    Dim strId As String = growSpxx.操作ID
                    Dim frm As New frmSetup_spjg
                    frm.Owner = Me
                    frm.Init(sBiz, strId)

                    If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        ' The dialog's text is converted with CDec and stored in the row in
                        ' DsSpxx2; text that is not numeric throws, and the catch below shows it.
                        growSpxx.预设售价 = CDec(frm.txtYxsj.Text)
                    End If

                End If
            End If
        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
            MsgBox("很抱歉，出错了:" & ex.Message)
        End Try

        ' Runs after success, cancel or error, so the button states always match the current row.
        Call CheckButton()
    End Sub

#End Region

    Private Sub actAddSpfl(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click, 添加分类AToolStripMenuItem.Click
        Dim frm As New frmCSB
        Try
            frm.sBiz = sBiz
            sBiz.sLog.AddLog("打开代码管理模块", sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, "")
            ' The first child of the first root is selected by default; if the tree lacks it, the
            ' exception is shown to the user.
            frm.tvType.ExpandAll()
            '选择默认节点
            frm.tvType.SelectedNode = frm.tvType.Nodes(0).Nodes(0)
            frm.StartPosition = FormStartPosition.CenterParent
            frm.WindowState = FormWindowState.Normal
            frm.ShowDialog()

            Call sBiz.bizSpxxGetLocalSplbSumToTreeView(TreeView1)
        Catch ex As Exception
            pub.clsTTrace.TraceError(ex)
            MsgBox("出错了:" & ex.Message)
        Finally
            frm.Dispose()
        End Try
    End Sub

    Private Sub actRefreshSpfl(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click, 刷新RToolStripMenuItem.Click
        Try
            Dim dst As New DataSet
            ' Category counts are read from local goods data and passed to
            ' sCsb.InsertCsbSplbFromSpxx before the tree is rebuilt; any failure here is dropped
            ' silently, including on Load.
            dst = sBiz.sSpxxMod.sSpxx.GetLocalSpxxSplbCount(dst, "")
            sBiz.sSpxxMod.sCsb.InsertCsbSplbFromSpxx(dst)
            Call sBiz.bizSpxxGetLocalSplbSumToTreeView(TreeView1)


        Catch ex As Exception
        End Try
    End Sub


End Class
