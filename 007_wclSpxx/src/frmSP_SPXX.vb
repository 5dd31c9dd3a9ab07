' A Windows Forms dialog for entering a product record or editing one. Load fills the category,
' colour and unit combo boxes through sBiz. When growSpxx holds a row, Load also copies that row's
' fields into the controls. Save passes the row and all field texts to sBiz.bizSpxxAddSpxxToLocal.
' On success it adds barcode, name and short code to ListView1, then either closes with OK in edit
' mode or clears the entry fields for the next product. sBiz must be set before the form loads,
' because Load and most handlers call through it.
Imports bizSpxx
Imports libSpxx

Public Class frmSP_SPXX
    ''' <summary>
    ''' Category to preselect; it is applied only when the reloaded category list contains it, both
    ''' at Load and after the code-maintenance dialog closes.
    ''' </summary>
    Public gstrSplb As String
    ''' <summary>
    ''' Row being edited; Nothing means add mode. It decides the outcome of a save and whether the
    ''' barcode duplicate check runs on leaving the barcode box.
    ''' </summary>
    Public growSpxx As dsSpxx.商品信息Row
    ''' <summary>
    ''' Passed to bizSpxxAddSpxxToLocal together with growSpxx and not read anywhere else in this
    ''' form.
    ''' </summary>
    Public growSpxxInsert As dsSpxx.商品信息Row
    Public sBiz As bizSpxx.pub.clsTBizSpxx
    Dim sComm As PCLASS_B001.pub.clsTComm

    ''' <summary>
    ''' Set after any successful save and read only by btnExit, so Exit reports OK if at least one
    ''' product was saved.
    ''' </summary>
    Private bSpxxAdded As Boolean
    ''' <summary>
    ''' Setting DialogResult before Close makes ShowDialog return OK or Cancel to the caller.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExit.Click
        If bSpxxAdded Then
            DialogResult = Windows.Forms.DialogResult.OK
        Else
            DialogResult = Windows.Forms.DialogResult.Cancel
        End If
        Close()
    End Sub

    Private Sub frmSP_SPXX_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim sListView As New PCLASS_B001.pub.clsTListView()

        sBiz.bizSpxxGetComboBoxByCsb(cbxSplb, "商品类别")
        If Not String.IsNullOrEmpty(gstrSplb) Then

            If cbxSplb.Items.Contains(gstrSplb) Then
                cbxSplb.Text = gstrSplb
            End If
        End If

        sBiz.bizSpxxGetComboBoxByCsb(cbxSpys, "商品颜色")
        sBiz.bizSpxxGetComboBoxByCsb(cbxSpdw, "计量单位")

        ' Upper bound 2 gives three entries; column names and widths pair by index, so barcode
        ' gets 120, name 160 and code 120.
        Dim strcolumnlist(2) As String
        Dim strTitle(2) As Integer

        strcolumnlist(0) = "商品条码"
        strcolumnlist(1) = "商品名称"
        strcolumnlist(2) = "商品编码"

        strTitle(0) = 120
        strTitle(1) = 160
        strTitle(2) = 120

        sListView.SetListViewTitle(ListView1, strcolumnlist, strTitle)

        '---------添加模块-----------

        btnSave.Enabled = True
        ' The form starts ready to save; Save and Add swap enabled states after a successful save
        ' and swap back in btnAdd_Click.
        btnAdd.Enabled = False

        '-----------------------------


        If Not IsNothing(growSpxx) Then

            ' The title shows at most the first 18 characters of 操作ID, so a 25-character ID is cut
            ' to 18.
            If growSpxx("操作ID").ToString.Length > 18 Then
                gbxSpxx.Text = "商品信息:" & growSpxx("操作ID").ToString.Substring(0, 18)
            Else
                gbxSpxx.Text = "商品信息:" & growSpxx("操作ID").ToString
            End If

            cbxSplb.Text = growSpxx("所属类别").ToString
            txtSptm.Text = growSpxx("商品条码").ToString
            txtSpmc.Text = growSpxx("商品名称").ToString
            txtSpjm.Text = growSpxx("商品简码").ToString
            txtSpgg.Text = growSpxx("规格型号").ToString
            cbxSpdw.Text = growSpxx("商品单位").ToString
            txtCksj.Text = growSpxx("预设售价").ToString
            ' The colour is kept as a hex ARGB string, the form btnFind_Ys writes. For example
            ' "FFFF0000" parses to -65536, and FromArgb gives opaque red. Text that is not hex
            ' leaves the default BackColor.
            cbxSpys.Text = growSpxx("商品颜色").ToString
            Try
                If Not growSpxx.Is商品颜色Null Then
                    Dim iArgb As Integer
                    If Integer.TryParse(growSpxx("商品颜色").ToString(), Globalization.NumberStyles.HexNumber, Globalization.CultureInfo.InvariantCulture, iArgb) Then
                        cbxSpys.BackColor = System.Drawing.Color.FromArgb(iArgb)
                    End If
                End If

            Catch ex As Exception
                PCLASS_B001.pub.clsTTrace.TraceError(ex)
            End Try
            txtSccs.Text = growSpxx("生产厂商").ToString
            txtKcxx.Text = growSpxx("库存下限").ToString
            ' A null 是否不积分 counts as checked, and so does the exact string "True"; any other value
            ' unchecks the box.
            If growSpxx("是否不积分") Is DBNull.Value Then
                ckbHyNotjf.Checked = True
            ElseIf growSpxx("是否不积分").ToString = "True" Then
                ckbHyNotjf.Checked = True
            Else
                ckbHyNotjf.Checked = False
            End If
        End If

        Try
            ' Turns the input method off for these boxes; a failure here is only traced.
            txtSpmc.ImeMode = Windows.Forms.ImeMode.Off
            txtSptm.ImeMode = Windows.Forms.ImeMode.Off
            txtSpgg.ImeMode = Windows.Forms.ImeMode.Off
            txtCksj.ImeMode = Windows.Forms.ImeMode.Off
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        '不积分判断需CheckBox..
        Dim rltV As New bizSpxx.pub.clsTResult.rltCommon()


        ' iReturn greater than zero means success. strReturn is written to lblHelp at the end in
        ' every case.
        rltV = sBiz.bizSpxxAddSpxxToLocal(growSpxx, growSpxxInsert, txtSptm.Text, _
            txtSpmc.Text, cbxSplb.Text, txtSpjm.Text, txtSpgg.Text, cbxSpdw.Text, _
            txtCksj.Text, cbxSpys.Text, txtSccs.Text, ckbHyNotjf.Checked, txtKcxx.Text)

        '------添加模块---------
        If rltV.iReturn > 0 Then
            ' Values follow the column order set up in Load: barcode, name, code.
            Dim strTemp(2) As String
            strTemp(0) = txtSptm.Text
            strTemp(1) = txtSpmc.Text
            strTemp(2) = txtSpjm.Text

            Dim sListView As New PCLASS_B001.pub.clsTListView()
            sListView.AddListViewValue(ListView1, strTemp)

            btnSave.Enabled = False
            btnAdd.Enabled = True

            ' In edit mode a modal form closes once DialogResult is set.
            If Not IsNothing(growSpxx) Then
                DialogResult = Windows.Forms.DialogResult.OK
            Else
                growSpxx = Nothing
                gbxSpxx.Text = "基本信息"
                ' This text is overwritten by rltV.strReturn a few lines below.
                lblHelp.Text = "保存成功!"
                txtSptm.Enabled = True
                ' Clears only barcode, name and short code, so category, unit, colour, price,
                ' maker and stock minimum carry over to the next product.
                btnAdd_Click(sender, e)
            End If
            ' Reached in both edit and add mode after a successful save.
            bSpxxAdded = True
        End If
        '-----------------

        lblHelp.Text = rltV.strReturn
    End Sub

    Private Sub txtSpmc_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtSpmc.LostFocus
        If txtSpmc.Text.Trim.Length > 0 Then
            ' The short code is rebuilt from the trimmed name each time focus leaves a non-blank
            ' name, replacing any typed code, and is cut to 10 characters.
            txtSpjm.Text = PCLASS_C001.pub.clsTChn.GetPyAbbr(txtSpmc.Text.Trim())
            If txtSpjm.Text.Length > 10 Then
                txtSpjm.Text = txtSpjm.Text.Substring(0, 10)
            End If
        End If
    End Sub

    ''' <summary>
    ''' One handler serves both price and stock-minimum boxes, so entering either selects its whole
    ''' text.
    ''' </summary>
    Private Sub txtCksj_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtCksj.GotFocus, txtKcxx.GotFocus
        CType(sender, TextBoxBase).SelectAll()
    End Sub
    Private Sub txtCksj_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCksj.KeyPress
        ' The same numeric key filter is applied to txtKcxx in its own handler.
        sBiz.sComm.KeyPressLimitNum(e)
    End Sub
    Private Sub btnFind_Lb_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFind_Lb.Click
        ' Using disposes the code dialog after it closes. Node (0)(0) opens the category branch,
        ' and the unit button uses (0)(1). If the tree lacks that node, the exception is traced
        ' and shown.
        Using fr As New frmCSB()
            Try
                fr.sBiz = sBiz
                sBiz.sLog.AddLog("打开代码管理模块", sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, "")

                fr.tvType.ExpandAll()
                fr.tvType.SelectedNode = fr.tvType.Nodes(0).Nodes(0)
                fr.StartPosition = FormStartPosition.CenterParent
                fr.WindowState = FormWindowState.Normal
                fr.ShowDialog()

                ' Reloads categories because they may have been edited in the dialog.
                sBiz.bizSpxxGetComboBoxByCsb(cbxSplb, "商品类别")
                ' In VB a Nothing string also equals "", so no category is selected when none was
                ' passed in.
                If gstrSplb <> "" Then
                    If cbxSplb.Items.Contains(gstrSplb) Then
                        cbxSplb.Text = gstrSplb
                    End If
                End If

            Catch ex As Exception
                PCLASS_B001.pub.clsTTrace.TraceError(ex)
                MsgBox("出错了:" & ex.Message)
            End Try
        End Using
    End Sub

    Private Sub btnFind_Dw_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFind_Dw.Click
        Using fr As New frmCSB()
            Try
                fr.sBiz = sBiz
                sBiz.sLog.AddLog("打开代码管理模块", sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, "")

                fr.tvType.ExpandAll()
                fr.tvType.SelectedNode = fr.tvType.Nodes(0).Nodes(1)
                fr.StartPosition = FormStartPosition.CenterParent
                fr.WindowState = FormWindowState.Normal
                fr.ShowDialog()

                ' Only the unit list is reloaded; no unit is reselected afterwards.
                sBiz.bizSpxxGetComboBoxByCsb(cbxSpdw, "计量单位")
            Catch ex As Exception
                PCLASS_B001.pub.clsTTrace.TraceError(ex)
                MsgBox("出错了:" & ex.Message)
            End Try
        End Using

    End Sub

    Private Sub btnFind_Ys_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFind_Ys.Click
        Try
            If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Hex writes the ARGB value as uppercase hex without leading zeros, so opaque red
                ' gives "FFFF0000", which Load can parse back.
                cbxSpys.Text = Hex(ColorDialog1.Color.ToArgb())
                cbxSpys.BackColor = ColorDialog1.Color
            End If

        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            MsgBox("出错了:" & ex.Message)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Returns to entry state and clears only the three fields shown in ListView1.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAdd.Click
        '-----------添加模块----------------
        btnSave.Enabled = True
        btnAdd.Enabled = False

        txtSpmc.Text = ""
        txtSptm.Text = ""
        txtSpjm.Text = ""

        ' Putting focus on the name means leaving it later regenerates the short code.
        txtSpmc.Focus()
        '--------------------
    End Sub

    ''' <summary>
    ''' A manual barcode lookup that only reports the result and does not stop a save.
    ''' </summary>
    Private Sub btnFindSptm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFindSptm.Click
        If txtSptm.Text.Trim() <> "" Then
            Dim dsTemp As New dsSpxx()
            ' A trimmed, non-blank barcode is matched against existing products; any returned row
            ' means a duplicate.
            dsTemp = sBiz.sSpxxMod.sSpxx.GetSpxxFindByBarCode(dsTemp, txtSptm.Text.Trim())

            If dsTemp.商品信息.Rows.Count > 0 Then
                MsgBox("该商品已存在", MsgBoxStyle.OkOnly, "提示")

                txtSptm.Focus()
                txtSptm.SelectAll()
            Else
                MsgBox("该商品不存在", MsgBoxStyle.OkOnly, "提示")
            End If

        End If

    End Sub

    ''' <summary>
    ''' The duplicate check runs only in add mode. It removes every space from the barcode, and on a
    ''' match it warns and returns focus, but saving is still allowed.
    ''' </summary>
    Private Sub txtSptm_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtSptm.LostFocus
        If IsNothing(growSpxx) Then
            txtSptm.Text = txtSptm.Text.Replace(" ", "")
            txtSptm.Text = txtSptm.Text.Trim()

            If txtSptm.Text.Trim().Length > 0 Then
                Dim dsTemp As New dsSpxx()
                dsTemp = sBiz.sSpxxMod.sSpxx.GetSpxxFindByBarCode(dsTemp, txtSptm.Text.Trim())

                If dsTemp.商品信息.Rows.Count > 0 Then
                    MsgBox("该商品已存在", MsgBoxStyle.OkOnly, "提示")

                    txtSptm.Focus()
                    txtSptm.SelectAll()
                Else
                End If
            Else
            End If
        Else        '编辑模式下不能修改条码

        End If
    End Sub

    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHelp.Click
        ' Opens the help file at the keyword-index entry for product entry.
        Help.ShowHelp(Me, "SPOS.chm", HelpNavigator.KeywordIndex, "录入商品信息")
    End Sub

    Private Sub txtSptm_MaskInputRejected(ByVal sender As Object, ByVal e As MaskInputRejectedEventArgs) Handles txtSptm.MaskInputRejected

    End Sub

    Private Sub txtKcxx_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtKcxx.KeyPress
        sBiz.sComm.KeyPressLimitNum(e)
    End Sub

    Private Sub txtCksj_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCksj.TextChanged
    End Sub

    Private Sub txtSpmc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSpmc.TextChanged
    End Sub

    ''' <summary>
    ''' Fills the box with the names of Color's public static properties, such as Red or AliceBlue.
    ''' DropDownList limits the choice to these names, and OwnerDrawFixed hands item painting to the
    ''' DrawItem handler.
    ''' </summary>
    Private Sub filllistboxwithcolors(ByVal comboxIn As ComboBox)
        '改变颜色的列表名与颜色一致
        comboxIn.DrawMode = DrawMode.OwnerDrawFixed
        '改变下拉方式
        comboxIn.DropDownStyle = ComboBoxStyle.DropDownList
        ' ItemHeight affects owner-drawn items, so each item is 15 pixels high.
        comboxIn.ItemHeight = 15
        ' BeginUpdate and EndUpdate stop the box from repainting once for each name added.
        comboxIn.BeginUpdate()
        comboxIn.Items.Clear()

        Dim p As System.Reflection.PropertyInfo
        For Each p In GetType(Color).GetProperties(System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public)
            comboxIn.Items.Add(p.Name)
        Next
        comboxIn.EndUpdate()
    End Sub

    Private Sub cbxSpys_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cbxSpys.DrawItem
    End Sub
End Class
