' Maintains parameter codes grouped by type: a tree of type names drives a three-column list of
' codes, and menu items and buttons add, modify, delete and import codes through the business
' object sBiz. Selecting a node calls RefreshCsb, which stores the selected type in the shared
' fields sTypeName and sTypeCode and reloads the list. The add, modify and delete handlers read
' those fields, so a node must be selected first. Add and modify open modal dialogs and reload
' afterwards. Delete and import reload through RefreshCsb, and the buttons forward to the menu
' handlers.
Option Strict Off
Option Explicit On 

Public Class frmCSB
    ''' <summary>
    ''' Both fields are String and describe the last selected type; they stay unset until
    ''' RefreshCsb, miAdd_Click or btnImp_Click assigns them.
    ''' </summary>
    Private sTypeCode, sTypeName As String

    ''' <summary>
    ''' Must be set by the caller before the form is used, since every query goes through it and it
    ''' is handed on to each child dialog.
    ''' </summary>
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvType.AfterSelect
        RefreshCsb()
    End Sub
    ''' <summary>
    ''' Does nothing when no node is selected, leaving the list and fields as they were; otherwise
    ''' type detection is by substring, so a node "计量单位" yields the unit enum value as a string and
    ''' enables import.
    ''' </summary>
    Public Sub RefreshCsb()
        Dim strNode As String
        strNode = libSpxx.clsTTree.GetTreeViewSelectedNodeText(tvType)
        If String.IsNullOrEmpty(strNode) = False Then
            sTypeName = strNode
            ListCsb(strNode)
            ' Matching is by node text. The root "所有代码" matches no branch, so sTypeCode is cleared
            ' and btnImp is disabled.
            If strNode.Contains("商品类别") = True Then
                sTypeCode = CStr(libSpxx.clsTCsb.tyTypeCode.商品类别)
                btnImp.Enabled = True
            ElseIf strNode.Contains("计量单位") = True Then
                sTypeCode = CStr(libSpxx.clsTCsb.tyTypeCode.计量单位)
                btnImp.Enabled = True
            ElseIf strNode.Contains("商品颜色") = True Then
                sTypeCode = CStr(libSpxx.clsTCsb.tyTypeCode.商品颜色)
                ' btnImp_Click only handles the category and unit types, so import stays off for
                ' colour.
                btnImp.Enabled = False
            Else
                sTypeCode = ""
                btnImp.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each row becomes a code item with name and memo subitems; null name or memo become empty
    ''' text so every item has three columns, which mnuModi_Click relies on when it reads
    ''' SubItems(2).
    ''' </summary>
    Public Sub ListCsb(ByVal strNode As String)
        Dim dsCsb As New libSpxx.dsCsb
        lvPara.View = View.Details
        lvPara.Items.Clear()
        ' The filtered query runs before the Try, so only errors while building items are traced
        ' and shown here.
        dsCsb.Merge(sBiz.sSpxxMod.sCsb.GetCsbFilterByTypeName(dsCsb, strNode))
        Dim CsbRow As libSpxx.dsCsb.参数表Row
        Dim lv As ListViewItem
        Try
            For Each CsbRow In dsCsb.参数表.Rows
                lv = New ListViewItem(CsbRow.CS_ParaCode)
                If CsbRow.IsCS_ParaNameNull = True Then
                    lv.SubItems.Add("")
                Else
                    lv.SubItems.Add(CsbRow.CS_ParaName)
                End If
                If CsbRow.IsCS_MemoNull = True Then
                    lv.SubItems.Add("")
                Else
                    lv.SubItems.Add(CsbRow.CS_Memo)
                End If
                lvPara.Items.AddRange(New ListViewItem() {lv})
            Next
        Catch ex As Exception
            ' Items added before the failing row stay in the list.
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the add dialog for the selected type, then reloads the list whatever the dialog
    ''' result; the type code is looked up by name here rather than mapped from the enum, and btnImp
    ''' is not updated.
    ''' </summary>
    Private Sub miAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miAdd.Click
        Dim strNode As String
        Dim frm As frmCSB_ADD
        strNode = ""
        strNode = libSpxx.clsTTree.GetTreeViewSelectedNodeText(tvType)

        ' Uses Contains, so any node whose text includes the root text is also rejected.
        If String.IsNullOrEmpty(strNode) = False AndAlso strNode.Contains("所有代码") = False Then
            frm = New frmCSB_ADD
            frm.gTypeCode = sTypeCode
            frm.gTypeName = sTypeName
            frm.Owner = Me
            frm.StartPosition = FormStartPosition.Manual
            frm.Left = Me.Left + 200
            frm.Top = Me.Top + 200
            frm.sBiz = sBiz
            frm.ShowDialog()
            strNode = libSpxx.clsTTree.GetTreeViewSelectedNodeText(tvType)
            If String.IsNullOrEmpty(strNode) = False Then
                sTypeCode = sBiz.sSpxxMod.sCsb.FindTypeCodeByName(strNode)
                sTypeName = strNode
                ListCsb(strNode)
            End If
        Else
            MsgBox("请选择参数类型", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
        End If

    End Sub

    Private Sub miModi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miModi.Click

    End Sub

    Private Sub mnuParaAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuParaAdd.Click
        Call miAdd_Click(sender, e)
    End Sub
    '支持单项删除和多项提示删除
    Private Sub mnuDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDel.Click
        ' Deletion keys on the current sTypeCode plus the code in column 0; the name in column 1
        ' is only used in messages, and DeleteCsb returning more than 0 counts as success.
        Dim iParaCode, iParaName As String
        ' With no selection nothing happens.
        If Me.lvPara.SelectedItems.Count = 1 Then
            iParaCode = lvPara.SelectedItems(0).SubItems(0).Text
            iParaName = lvPara.SelectedItems(0).SubItems(1).Text
            If MsgBox("确定要删除代码:" & iParaName & "?", MsgBoxStyle.OkCancel, "示例商贸管理系统") = MsgBoxResult.Ok Then
                If (sBiz.sSpxxMod.sCsb.DeleteCsb(sTypeCode, iParaCode) > 0) Then
                    Call RefreshCsb()
                    lblHelp.Text = "参数删除成功:" & iParaName
                Else
                    lblHelp.Text = "参数删除失败:" & iParaName & ",原因可能是:基本参数不可删除"
                End If
            End If
        ElseIf Me.lvPara.SelectedItems.Count > 1 Then
            ' Yes confirms each item, No deletes all without further prompts, and Cancel deletes
            ' nothing but still reloads; lblHelp ends up showing only the last item's outcome.
            Select Case MsgBox("确定要删除多项记录并且删除过程逐条提示??", MsgBoxStyle.YesNoCancel, "示例商贸管理系统")
                Case MsgBoxResult.Yes
                    Dim lvItem As ListViewItem
                    ' The reload is done once after the loop because RefreshCsb clears
                    ' lvPara.Items, which would empty the SelectedItems collection being iterated.
                    For Each lvItem In lvPara.SelectedItems
                        iParaCode = lvItem.SubItems(0).Text
                        iParaName = lvItem.SubItems(1).Text
                        If MsgBox("确定要删除代码:" & iParaName & "?", MsgBoxStyle.OkCancel, "示例商贸管理系统") = MsgBoxResult.Ok Then
                            If (sBiz.sSpxxMod.sCsb.DeleteCsb(sTypeCode, iParaCode) > 0) Then
                                MsgBox("参数删除成功", MsgBoxStyle.Information, "系统提示")
                                lblHelp.Text = "参数删除成功:" & iParaName
                            Else
                                MsgBox("参数删除失败", MsgBoxStyle.Information, "系统提示")
                                lblHelp.Text = "参数删除失败:" & iParaName & ",原因可能是:基本参数不可删除"
                            End If
                        End If
                    Next
                Case MsgBoxResult.No
                    Dim lvItem As ListViewItem
                    For Each lvItem In lvPara.SelectedItems
                        iParaCode = lvItem.SubItems(0).Text
                        iParaName = lvItem.SubItems(1).Text
                        If (sBiz.sSpxxMod.sCsb.DeleteCsb(sTypeCode, iParaCode) > 0) Then
                            lblHelp.Text = "参数删除成功:" & iParaName
                        Else
                            lblHelp.Text = "参数删除失败:" & iParaName & ",原因可能是:基本参数不可删除"
                        End If
                    Next
            End Select
            Call RefreshCsb()
        End If
    End Sub

    ''' <summary>
    ''' With several items selected only the first is edited; the list reloads only when the dialog
    ''' returns OK.
    ''' </summary>
    Private Sub mnuModi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuModi.Click
        Dim iParaCode, iParaMemo, iParaName As String
        Dim frm As frmCSB_MODI
        If Me.lvPara.SelectedItems.Count > 0 Then
            iParaCode = lvPara.SelectedItems(0).SubItems(0).Text
            iParaName = lvPara.SelectedItems(0).SubItems(1).Text
            iParaMemo = lvPara.SelectedItems(0).SubItems(2).Text
            frm = New frmCSB_MODI
            frm.gTypeCode = sTypeCode
            frm.gTypeName = sTypeName
            frm.gParaCode = iParaCode
            frm.gParaName = iParaName
            frm.gParaMemo = iParaMemo
            frm.Owner = Me
            ' Unlike the add and import dialogs, which are offset 200 pixels from this form, this
            ' one is centred on screen.
            frm.StartPosition = FormStartPosition.CenterScreen
            frm.sBiz = sBiz
            If frm.ShowDialog() = DialogResult.OK Then
                Call RefreshCsb()
            End If
        End If
    End Sub

    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' The toolbar buttons reuse the menu handlers so both paths behave the same.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Call miAdd_Click(sender, e)
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Call mnuModi_Click(sender, e)
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Call mnuDel_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Imports only for category or unit nodes, setting the shared type fields itself; each
    ''' selected entry is inserted unless that type and code already exist, and lTmp sums the counts
    ''' InsertCsb returns.
    ''' </summary>
    Private Sub btnImp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImp.Click
        ' The local sTypeName shadows the field, so the field is written through Me.sTypeName.
        Dim sTypeName, sItem As String
        Dim lTmp As Integer = 0
        sTypeName = libSpxx.clsTTree.GetTreeViewSelectedNodeText(tvType)
        If sTypeName.Contains("商品类别") = True Then
            ' With Option Strict Off the enum converts implicitly to the same string CStr gives in
            ' RefreshCsb.
            sTypeCode = libSpxx.clsTCsb.tyTypeCode.商品类别
            Me.sTypeName = sTypeName
            Dim frmImp As New frmCSB_IMP
            frmImp.enTypeCode = libSpxx.clsTCsb.tyTypeCode.商品类别
            frmImp.Owner = Me
            frmImp.StartPosition = FormStartPosition.Manual
            frmImp.Left = Me.Left + 200
            frmImp.Top = Me.Top + 200
            frmImp.sBiz = sBiz
            If frmImp.ShowDialog() = DialogResult.OK Then
                For Each sItem In frmImp.lstSelect.Items
                    ' A fresh dataset per entry supplies a typed row that is filled and passed to
                    ' InsertCsb without being added to the table.
                    Dim dsCsb1 As New libSpxx.dsCsb
                    Dim csbrow1 As libSpxx.dsCsb.参数表Row

                    csbrow1 = dsCsb1.参数表.New参数表Row
                    csbrow1.CS_TypeCode = Me.sTypeCode
                    csbrow1.CS_TypeName = Me.sTypeName
                    ' Entries are expected as code,name text: "01,Box" gives code "01" and name
                    ' "Box"; an entry without a comma throws at index 1, and text after a second
                    ' comma is ignored.
                    csbrow1.CS_ParaCode = sItem.Split(Char.Parse(","))(0)
                    csbrow1.CS_ParaName = sItem.Split(Char.Parse(","))(1)
                    If sBiz.sSpxxMod.sCsb.IsExistByTypeCode(csbrow1.CS_TypeCode, csbrow1.CS_ParaCode) = False Then
                        lTmp += sBiz.sSpxxMod.sCsb.InsertCsb(csbrow1)
                    End If
                Next
            End If
            ' When nothing was inserted, because of a cancel or only existing codes, the list and
            ' label are left unchanged.
            If lTmp > 0 Then
                Call RefreshCsb()
                lblHelp.Text = "已成功添加记录:" & lTmp & "条"
            End If


        ElseIf sTypeName.Contains("计量单位") = True Then
            sTypeCode = libSpxx.clsTCsb.tyTypeCode.计量单位
            Me.sTypeName = sTypeName
            Dim frmImp As New frmCSB_IMP
            frmImp.enTypeCode = libSpxx.clsTCsb.tyTypeCode.计量单位
            frmImp.Owner = Me
            frmImp.StartPosition = FormStartPosition.Manual
            frmImp.Left = Me.Left + 200
            frmImp.Top = Me.Top + 200
            frmImp.sBiz = sBiz
            If frmImp.ShowDialog() = DialogResult.OK Then
                For Each sItem In frmImp.lstSelect.Items
                    Dim dsCsb1 As New libSpxx.dsCsb
                    Dim csbrow1 As libSpxx.dsCsb.参数表Row

                    csbrow1 = dsCsb1.参数表.New参数表Row
                    csbrow1.CS_TypeCode = Me.sTypeCode
                    csbrow1.CS_TypeName = Me.sTypeName
                    csbrow1.CS_ParaCode = sItem.Split(Char.Parse(","))(0)
                    csbrow1.CS_ParaName = sItem.Split(Char.Parse(","))(1)
                    ' The unit branch also stamps the row with the current user's VV_ID.
                    csbrow1.VV_ID = sBiz.sUserMod.gVvUserInfo.VV_ID
                    If sBiz.sSpxxMod.sCsb.IsExistByTypeCode(csbrow1.CS_TypeCode, csbrow1.CS_ParaCode) = False Then
                        lTmp += sBiz.sSpxxMod.sCsb.InsertCsb(csbrow1)
                    End If
                Next
            End If
            If lTmp > 0 Then
                Call RefreshCsb()
                lblHelp.Text = "已成功添加记录:" & lTmp & "条"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Expanding all nodes shows every type; no node is selected yet, so the list stays empty until
    ''' one is chosen.
    ''' </summary>
    Private Sub frmCSB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tvType.ExpandAll()
    End Sub

End Class
