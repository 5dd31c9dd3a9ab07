' Lets the user enter or edit product records and saves each one to the local product store,
' listing every row saved during the session. The caller sets sBiz before showing the form. It
' sets growSpxx to open the form in edit mode, while Nothing means a new record. The user types
' barcodes without the fixed "270" prefix: Load strips it when filling the fields, and the lookup
' and save handlers put it back in front of the typed text. After a successful save the form
' leaves edit mode and clears itself for the next new entry.
Imports PCLASS_B001.pub
Imports PCLASS_C001.pub
Imports bizSpxx.pub
Imports libSpxx

Public Class frmSP_SPXX_LC
    ''' <summary>
    ''' Helper that sets the list columns in Load and appends a line for each successful save.
    ''' </summary>
    Dim sListView As New clsTListView

    Public gstrSplb As String
    ''' <summary>
    ''' Row being edited, set by the caller before Load. Save clears it after success, so later
    ''' saves create new records and skip the delete step.
    ''' </summary>
    Public growSpxx As DataRow
    Public sBiz As clsTBizSpxx
    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Try
            '查找数据库是否存在
            If txtSptm.Text.Trim <> "" Then
                Dim dsSpxxFind As New dsSpxx
                ' The lookup adds the same "270" prefix that btnSave stores. A blank or
                ' whitespace-only entry skips the lookup and shows no message.
                dsSpxxFind = sBiz.sSpxxMod.sSpxx.GetSpxxFindByBarCode(dsSpxxFind, "270" & txtSptm.Text.Trim)
                If sBiz.sSpxxMod.sSpxx.IsNotRowNull(dsSpxxFind) Then
                    MsgBox("该商品已存在", , "提示")
                    txtSptm.Focus()
                    txtSptm.SelectAll()
                Else
                    MsgBox("该商品尚未存在", , "提示")
                End If
            End If

        Catch ex As Exception
            clsTTrace.TraceError(ex)
        End Try
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        btnSave.Enabled = True
        btnAdd.Enabled = False

        txtSpmc.Text = ""
        txtSptm.Text = ""
        txtSpmc.Focus()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim dsSpxxData As New dsSpxx
        Try

            If txtSptm.Text.Trim = "" Or txtSpmc.Text.Trim = "" Or lblSplb.Text.Trim = "" Then
                MsgBox("商品类型,商品名称,商品条码不能为空", , "提示")
                Exit Sub
            End If

            Dim rowSpxx As dsSpxx.商品信息Row = dsSpxxData.商品信息.New商品信息Row
            ' A new record gets a fresh ID from GetCZID, called with the arguments shown.
            If Not IsNothing(growSpxx) Then
                rowSpxx.操作ID = growSpxx.Item("操作ID").ToString
            Else
                rowSpxx.操作ID = sBiz.sComm.GetCZID("311", 0)
            End If

            rowSpxx.所属类别 = lblSplb.Text
            rowSpxx.商品条码 = "270" + txtSptm.Text
            rowSpxx.商品名称 = txtSpmc.Text.Trim
            rowSpxx.商品简码 = txtSpjm.Text.Trim
            rowSpxx.规格型号 = txtSpgg.Text
            rowSpxx.商品单位 = cbxSpdw.Text
            ' The form has no inputs for preset price or manufacturer, so every saved row gets
            ' zero and an empty string.
            rowSpxx.预设售价 = 0.0
            rowSpxx.商品颜色 = cbxSpys.Text
            rowSpxx.生产厂商 = ""
            rowSpxx.操作时间 = Now()
            rowSpxx.操作员 = (sBiz.sUserMod.gVvUserInfo.VV_ID).ToString

            If ckbHyNotjf.Checked = True Then
                rowSpxx.是否不积分 = True
            Else
                rowSpxx.是否不积分 = False
            End If

            ' The order matches the three columns set in Load, so the abbreviation goes under the
            ' third column.
            Dim saValue(2) As String
            saValue(0) = rowSpxx.商品条码
            saValue(1) = rowSpxx.商品名称
            saValue(2) = rowSpxx.商品简码

            ' Editing keeps the same 操作ID and removes the local row just before the insert, so the
            ' insert replaces it instead of adding a second copy; a failed insert puts the old row back.
            If Not IsNothing(growSpxx) Then sBiz.sSpxxMod.sSpxx.DeleteLocalSpxxByCzid(growSpxx.Item("操作ID").ToString)
            ' Any positive count returned by the insert counts as success.
            If sBiz.sSpxxMod.sSpxx.InsertLocalSpxxByRow(rowSpxx) > 0 Then

                '加入列表
                sListView.AddListViewValue(ListView1, saValue)

                btnSave.Enabled = False
                btnAdd.Enabled = True
                ' Leaving edit mode here stops the next save from reusing this ID or deleting this
                ' row.
                growSpxx = Nothing
                gbxSpxx.Text = "基本信息"
                txtSptm.Enabled = True

                ' Reuses the Add handler to blank the name and barcode and refocus. Category,
                ' unit, colour and specification keep their values for the next entry.
                Me.btnAdd_Click(sender, e)
            Else
                ' Puts back the row deleted just before the failed insert, so the edit loses
                ' nothing.
                If Not IsNothing(growSpxx) Then sBiz.sSpxxMod.sSpxx.InsertLocalSpxxByRow(growSpxx)
                MsgBox("很抱歉,保存失败", , "提示")
            End If

        Catch ex As Exception
            clsTTrace.TraceError(ex)
            MsgBox("出错了:" & ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmSP_SPXX_LC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Both combo boxes are filled from the parameter table, keyed by the category names
            ' shown.
            sBiz.bizSpxxGetComboBoxByCsb(cbxSpys, "商品颜色")
            sBiz.bizSpxxGetComboBoxByCsb(cbxSpdw, "计量单位")

            Dim saCS(2) As String
            saCS(0) = "商品条码"
            saCS(1) = "商品名称"
            saCS(2) = "商品编码"

            Dim ia(2) As Integer
            ia(0) = 120
            ia(1) = 160
            ia(2) = 120

            sListView.SetListViewTitle(ListView1, saCS, ia)

            btnSave.Enabled = True
            btnAdd.Enabled = False


            '存放输入信息
            If Not IsNothing(growSpxx) Then

                ' The caption shows at most 18 characters of the ID: a 25-character ID displays
                ' only its first 18.
                If growSpxx.Item("操作ID").ToString.Length > 18 Then
                    gbxSpxx.Text = "商品信息" & ":" & growSpxx.Item("操作ID").ToString.Substring(0, 18)
                Else
                    gbxSpxx.Text = "商品信息" & ":" & growSpxx.Item("操作ID").ToString
                End If
                lblSplb.Text = growSpxx.Item("所属类别").ToString
                Dim sSptm As String = growSpxx.Item("商品条码").ToString
                ' Example: a stored "270123" appears as "123", and a barcode without the prefix is
                ' shown unchanged.
                If sSptm.StartsWith("270") Then sSptm = sSptm.Substring(3)
                txtSptm.Text = sSptm
                txtSpmc.Text = growSpxx.Item("商品名称").ToString
                txtSpjm.Text = growSpxx.Item("商品简码").ToString
                txtSpgg.Text = growSpxx.Item("规格型号").ToString
                cbxSpdw.Text = growSpxx.Item("商品单位").ToString
                cbxSpys.Text = growSpxx.Item("商品颜色").ToString

            End If


        Catch ex As Exception
            clsTTrace.TraceError(ex)
        End Try
    End Sub

    '获取助记码
    Private Sub txtSpmc_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSpmc.LostFocus
        If (txtSpmc.Text.Trim.Length > 0) Then
            ' The abbreviation is regenerated each time the name loses focus, overwriting any
            ' manual edit in txtSpjm.
            txtSpjm.Text = clsTChn.GetPyAbbr(txtSpmc.Text.Trim)
        End If
    End Sub

    Private Sub txtSptm_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSptm.LostFocus
        '查找数据库是否存在
        Try
            ' Runs only for new records. An edited product would otherwise find its own barcode
            ' and be reported as a duplicate.
            If IsNothing(growSpxx) Then
                If (txtSptm.Text.Trim.Length > 0) Then
                    Dim dsSpxxList As New dsSpxx
                    dsSpxxList = sBiz.sSpxxMod.sSpxx.GetSpxxFindByBarCode(dsSpxxList, "270" & txtSptm.Text.Trim)
                    If dsSpxxList.商品信息.Rows.Count > 0 Then
                        MsgBox("该商品已存在", , "提示")
                        txtSptm.Focus()
                        txtSptm.SelectAll()
                        Exit Sub
                    End If
                End If

            End If


        Catch ex As Exception
            clsTTrace.TraceError(ex)
        End Try

    End Sub

    Private Sub btnFind_Dw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind_Dw.Click
        Dim frmCsb As New frmCSB
        Try

            frmCsb.sBiz = sBiz
            sBiz.sLog.AddLog("打开代码管理模块", sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, "")

            frmCsb.tvType.ExpandAll()
            ' Preselects the second child of the first root node. If the tree lacks that node, the
            ' exception is logged and the Finally block still disposes the dialog.
            frmCsb.tvType.SelectedNode = frmCsb.tvType.Nodes(0).Nodes(1)

            frmCsb.StartPosition = FormStartPosition.CenterParent
            frmCsb.WindowState = FormWindowState.Normal
            frmCsb.ShowDialog()

            ' Units are reloaded after the dialog closes, so code changes made there appear in the
            ' combo box at once.
            sBiz.bizSpxxGetComboBoxByCsb(cbxSpdw, "计量单位")

        Catch ex As Exception
            clsTTrace.TraceError(ex)
        Finally
            frmCsb.Dispose()
        End Try
    End Sub

    Private Sub btnFind_Ys_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind_Ys.Click
        Try
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                ' Stores the colour as hex ARGB: opaque red has ToArgb -65536, which Hex turns
                ' into "FFFF0000".
                cbxSpys.Text = Hex(ColorDialog1.Color.ToArgb)
                cbxSpys.BackColor = ColorDialog1.Color
            End If

        Catch ex As Exception
            clsTTrace.TraceError(ex)
            MsgBox("出错了:" & ex.Message)
        Finally
        End Try
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' Opens the help file at the keyword index entry for this screen.
        Help.ShowHelp(Me, "SPOS.chm", HelpNavigator.KeywordIndex, "录入商品信息")
    End Sub

End Class
