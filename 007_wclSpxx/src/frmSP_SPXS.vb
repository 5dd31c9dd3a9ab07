' Runs a point-of-sale form: products are found by barcode or by a letter query, added as rows to
' an in-memory sale dataset and totalled, then paid for and saved through the business object.
' sBiz must be assigned before the form loads, because Load and most handlers reach user info,
' parameters and data access through it. The running total, the points-eligible total and the item
' count are adjusted each time a row is added or deleted. bSaleState switches between building a
' sale and a finished sale, and ShowButtonEnable enables the matching controls. InitFaceData
' clears the tables and starts a new sale header, and a finished sale can be printed again or sent
' to another VV account.
Imports libSpxx
Public Class frmSP_SPXS
    ''' <summary>
    ''' Set to False only after a successful payment in SaveXsxx. While it is False, Enter on the
    ''' form starts a new sale instead of paying.
    ''' </summary>
    Dim bSaleState As Boolean   '是否处于售卖状态
    ''' <summary>
    ''' Assigned by the caller. Load reads it right away, so a form shown without it fails there.
    ''' </summary>
    Public sBiz As bizSpxx.pub.clsTBizSpxx
    ''' <summary>
    ''' Sales still needed for the next grade. It is loaded from REMAIN in Load and recomputed in
    ''' InitFaceData as REMAIN minus iSalesCount.
    ''' </summary>
    Dim iCurSalesCount As Integer
    ''' <summary>
    ''' The coin balance is read once in Load and appears only in the user tooltip.
    ''' </summary>
    Dim iVVGolds As Integer
    Dim dsSpxx1 As dsSpxx

    ''' <summary>
    ''' Scratch row: the detail row built by AddNewRow, or the row chosen for deletion in
    ''' actDelSpxx.
    ''' </summary>
    Dim rowSpxs_d As dsSpxs.POS销售商品Row
    Dim iSpCount As Integer
    ''' <summary>
    ''' Total of the current sale. Enter pays only when it is above zero, and SaveXsxx rejects
    ''' totals of 1000000 or more.
    ''' </summary>
    Dim dSpSum As Decimal
    ''' <summary>
    ''' Part of the total from items whose 是否不积分 flag is null or False.
    ''' </summary>
    Dim dSpSumHy As Decimal

    ''' <summary>
    ''' Passed to bizSpPosSaveSpxs on every save and to AddGrade in UpdateUserGrade, which then
    ''' resets it to 0.
    ''' </summary>
    Dim iSalesCount As Integer
    Dim rowSpxs_t As dsSpxs.POS销售单Row
    ''' <summary>
    ''' The friend and supplier lists are loaded on opening the tree only while this is below 1.
    ''' </summary>
    Dim iSelectNodeCount As Integer = 0

    ''' <summary>
    ''' Flushes the accumulated sales count to the user's grade, but only when the database is
    ''' ready.
    ''' </summary>
    Private Sub frmSP_SPXS_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '正常关闭时更新用户等级
        UpdateUserGrade()
    End Sub

    ''' <summary>
    ''' Enter pays when the code box is empty, the total is positive and a sale is open. In a
    ''' finished sale, Enter starts the next sale. In any other case it does nothing.
    ''' </summary>
    Private Sub frmSP_SPXS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                If txtSpbm.Text.Trim.Length = 0 And dSpSum > 0 And bSaleState Then
                    actPay(sender, e)
                Else
                    If Not bSaleState Then
                        InitFaceData()
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' The order matters: InitFaceData at the end writes to DsSpxs1 and reads lblCzid, and both are
    ''' set up here first.
    ''' </summary>
    Private Sub frmSP_SPXS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' lblCzid holds the sale's operation ID. AddXsxx copies it into the header row and
        ' AddNewRow copies it into each detail row.
        lblCzid.Text = sBiz.sComm.GetCZID("XSD")
        DsSpxs1 = New dsSpxs
        dsSpxx1 = New dsSpxx
        ' Each user field is read only when not null, so a missing REMAIN or GOLDS leaves its
        ' counter at 0. Any error is traced and loading continues.
        Try
            If Not sBiz.sUserMod.gVvUserInfo.IsREMAINNull Then
                iCurSalesCount = sBiz.sUserMod.gVvUserInfo.REMAIN
            End If
            If Not sBiz.sUserMod.gVvUserInfo.IsGOLDSNull Then
                iVVGolds = sBiz.sUserMod.gVvUserInfo.GOLDS
            End If
            If Not sBiz.sUserMod.gVvUserInfo.IsGRADENull Then
                Dim sToolTips As String = "等级:" & CInt(sBiz.sUserMod.gVvUserInfo.GRADE) & ",升级剩余:" & iCurSalesCount & ",VV币:" & iVVGolds
                lblUser.Text = sBiz.sUserMod.gVvUserInfo.VV_ID.ToString & "(等级:" & CInt(sBiz.sUserMod.gVvUserInfo.GRADE) & ")"
                ToolTip1.SetToolTip(lblUser, sToolTips)
            End If
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try

        ' The sale date defaults to today. It can be changed only when the global date-change
        ' parameter's memo contains "True".
        dtpSale.Value = Today
        '日期改变
        If sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("cbkChangeDate.Checked", clsTCsb.EffectRange.All).Contains("True") Then
            dtpSale.Enabled = True
        Else
            dtpSale.Enabled = False
        End If
        ' Sale state is set before InitFaceData so that its ShowButtonEnable call enables the
        ' entry controls.
        bSaleState = True
        InitFaceData()
    End Sub
    ''' <summary>
    ''' Routing depends on the first character: a digit starts a barcode lookup and a letter opens
    ''' the query dialog with the text as its filter. Other first characters add nothing, but the
    ''' box is still cleared.
    ''' </summary>
    Public Sub txtSpbm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSpbm.KeyDown
        '商品编码文本框输入时按下<回车>键，可在转到本事件
        If e.KeyCode = Keys.Enter And txtSpbm.Text.Trim <> "" Then
            If Char.IsDigit(txtSpbm.Text, 0) Then
                GetSpxx()
            ElseIf Char.IsLetter(txtSpbm.Text, 0) Then
                ShowPosQry(txtSpbm.Text)
            ElseIf txtSpbm.Text.Trim.Length = 0 And dSpSum > 0 Then
                '支付
                actPay(sender, e)
            End If
            ' Clearing the box after each lookup makes the next scan start empty.
            txtSpbm.Clear()
            txtSpbm.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Looks up the code box text in the local product data. Several matches open a selection
    ''' dialog, one match is added directly, and no match tries a remote download. A failed download
    ''' offers to create an unknown product and then calls this method again. Returns "0" when done
    ''' and "-1" when an exception was reported.
    ''' </summary>
    Public Function GetSpxx() As String
        Try
            ' If dsSpxx1 fails the IsNotNull check, nothing is looked up and "0" is still
            ' returned.
            If sBiz.sSpxxMod.sSpxx.IsNotNull(dsSpxx1) Then
                'dsSpxx-本地商品信息行（根据输入的条码或名称得到的信息行）
                Dim dsSpxx As New dsSpxx
                Dim bFindValue As Boolean = False
                ' A fresh dataset for each lookup keeps earlier scans out of the match count.
                dsSpxx.Merge(sBiz.sSpxxMod.sSpxx.GetSpxxFindByBarCode(dsSpxx, txtSpbm.Text.Trim))
                If sBiz.sSpxxMod.sSpxx.IsNotRowNull(dsSpxx) Then
                    bSaleState = True
                    If dsSpxx.商品信息.Rows.Count > 1 Then
                        Dim fSpselectForm As New frmSP_POS_Select
                        fSpselectForm.sBiz = sBiz
                        fSpselectForm.dsSpxx1 = dsSpxx
                        fSpselectForm.StartPosition = FormStartPosition.CenterParent
                        ' Cancelling the selection adds nothing to the sale.
                        If fSpselectForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                            Dim uRow As dsSpxx.商品信息Row
                            uRow = fSpselectForm.rowSpxx1
                            AddNewLocalSpxxRow(uRow)
                        End If
                    Else
                        If dsSpxx.商品信息.Rows.Count > 0 Then
                            Dim uRow As dsSpxx.商品信息Row
                            uRow = dsSpxx.商品信息(0)
                            AddNewLocalSpxxRow(uRow)
                        Else
                            Dim oResult As bizSpxx.pub.clsTResult.rltSpxxDownload
                            ' An iReturn below 1 counts as failure, and strReturn is shown as the
                            ' yes/no question.
                            oResult = sBiz.bizSpxxGetRemoteSpxxToLocal(txtSpbm.Text)
                            Dim SpxxInfo As String = oResult.strReturn
                            If oResult.iReturn < 1 Then
                                Dim bAddNewSp As Boolean = (MsgBox(SpxxInfo, MsgBoxStyle.YesNo, "样例平台销售系统") = MsgBoxResult.Yes)
                                If bAddNewSp Then
                                    ' The editor opens with the name "未知" and price "0.0" filled
                                    ' in. An insert result above 0 counts as success and triggers
                                    ' the retry. If the price is left at 0, the retry reaches
                                    ' AddNewLocalSpxxRow's price dialog.
                                    bAddNewSp = AddNewLocalSpxxRow(txtSpbm.Text, "未知", "0.0") > 0
                                    If bAddNewSp Then
                                        GetSpxx()
                                    End If
                                End If
                            End If

                        End If
                    End If
                Else
                    ' Reached when IsNotRowNull rejects the lookup result. Answering yes follows
                    ' the same create-and-retry path as a failed download.
                    Dim bAddNewSp As Boolean = (MsgBox("没有该商品信息,是否添加未知商品?", MsgBoxStyle.YesNo, "样例平台销售系统") = MsgBoxResult.Yes)
                    If bAddNewSp Then
                        bAddNewSp = AddNewLocalSpxxRow(txtSpbm.Text, "未知", "0.0") > 0
                        If bAddNewSp Then
                            GetSpxx()
                        End If
                    End If
                End If
            Else
            End If
            Return CInt(0)
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            MsgBox("出错了:" & ex.Message, MsgBoxStyle.OkOnly, "样例平台")
            Return CInt(-1)
        End Try
    End Function
    ''' <summary>
    ''' Makes sure the product has a price before it joins the sale. A null price counts as 0, and a
    ''' price of 0 opens the product editor with code and name locked. OK saves a price adjustment
    ''' and updates the product's price, while cancel returns without adding the item.
    ''' </summary>
    Public Sub AddNewLocalSpxxRow(ByVal rowSpxx As dsSpxx.商品信息Row)
        If rowSpxx.Is预设售价Null Then
            rowSpxx.预设售价 = 0
        End If
        If rowSpxx.预设售价 = 0 Then
            Dim fSpxx As New frmSP_SPXX_Spxx
            fSpxx.sBiz = sBiz
            fSpxx.txtSpbm.Text = rowSpxx.商品条码
            fSpxx.txtSPMC.Text = rowSpxx.商品名称
            fSpxx.txtSpbm.Enabled = False
            fSpxx.txtSPMC.Enabled = False
            If fSpxx.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Decimal.Parse throws on non-numeric text and nothing here catches it. When
                ' called from GetSpxx, that method's handler reports the error and no item is
                ' added.
                Dim decPrice As Decimal = Decimal.Parse(fSpxx.txtDj.Text)
                '更新预设售价
                Dim vv商品调价 As New dsSptj
                Dim uRow As dsSptj.商品调价Row
                uRow = vv商品调价.商品调价.New商品调价Row
                ' A new adjustment row records the change from 0, which is why 原先售价 is set to 0
                ' below.
                uRow.操作ID = sBiz.sComm.GetCZID("311", 0)
                uRow.门市编号 = sBiz.sUserMod.gVvUserInfo.VV_ID.ToString
                uRow.预设售价 = decPrice
                uRow.原先售价 = 0
                uRow.商品条码 = rowSpxx.商品条码
                uRow.商品操作ID = rowSpxx.操作ID
                uRow.操作时间 = Now
                Try
                    ' Deleting before inserting leaves one adjustment row per product operation
                    ' ID. Store errors are only traced, and the item is still sold at the entered
                    ' price.
                    sBiz.sSpxxMod.sSpxx.DeleteLocalSptjBySpCzid(rowSpxx.操作ID)
                    sBiz.sSpxxMod.sSpxx.InsertLocalSptjByRow(uRow)
                    sBiz.sSpxxMod.sSpxx.UpdateSpxxPriceByCzid(rowSpxx.操作ID, decPrice)
                Catch ex As Exception
                    PCLASS_B001.pub.clsTTrace.TraceError(ex)
                End Try
                rowSpxx.预设售价 = decPrice
            Else
                Exit Sub
            End If
        End If
        AddNewRow(rowSpxx)
    End Sub
    ''' <summary>
    ''' Builds one detail row. The unit price is the preset price, the discount rate is 1, and the
    ''' line total is price × quantity. Example: price 12.50 and quantity 3 give 37.50, which is
    ''' added to dSpSum and shown in lblJe.
    ''' </summary>
    Public Sub AddNewRow(ByVal row1 As dsSpxx.商品信息Row)
        Try
            rowSpxs_d = DsSpxs1.POS销售商品.NewPOS销售商品Row
            ' The detail operation ID is generated from the "XSP" code and the current number of
            ' detail rows.
            rowSpxs_d.操作ID = sBiz.sComm.GetCZID("XSP", CInt(DsSpxs1.POS销售商品.Rows.Count))
            rowSpxs_d.商品操作ID = row1.操作ID
            rowSpxs_d.商品名称 = row1.商品名称
            rowSpxs_d.销售单价 = row1.预设售价
            rowSpxs_d.打折率 = 1
            rowSpxs_d.折后金额 = row1.预设售价 * 1
            ' Parsing happens before any total is changed, so a bad quantity throws into the
            ' handler and the totals stay as they were.
            rowSpxs_d.销售数量 = Decimal.Parse(txtSl.Text)
            rowSpxs_d.销售总金额 = CDec(rowSpxs_d.折后金额 * rowSpxs_d.销售数量)
            rowSpxs_d.销售操作ID = lblCzid.Text
            ' The decimal quantity is converted to Integer when it is added to the count.
            iSpCount += rowSpxs_d.销售数量
            rowSpxs_d.操作员 = sBiz.sUserMod.gVvUserInfo.VV_ID.ToString
            rowSpxs_d.操作时间 = Now
            dSpSum += rowSpxs_d.销售总金额
            '不积分的商品
            If row1.Is是否不积分Null Then
                dSpSumHy += rowSpxs_d.销售总金额
                rowSpxs_d.是否不积分 = False
            Else
                rowSpxs_d.是否不积分 = row1.是否不积分
                If Not (row1.是否不积分) Then
                    dSpSumHy += rowSpxs_d.销售总金额
                Else
                End If
            End If

            DsSpxs1.POS销售商品.AddPOS销售商品Row(rowSpxs_d)
            ' The grid is rebound after each add so the new row shows.
            dgMain.DataSource = DsSpxs1
            dgMain.DataMember = "POS销售商品"
            dgMain.Refresh()
            lblJe.Text = dSpSum.ToString("#0.00")
            ' The quantity goes back to 1 after every item.
            txtSl.Text = "1"
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            MsgBox("出错了:" & ex.Message, MsgBoxStyle.Critical, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Opens the product editor prefilled with the given values and inserts the edited values under
    ''' the current user's VV_ID. Returns the insert result, or 0 on cancel, and callers treat any
    ''' value above 0 as success.
    ''' </summary>
    Private Function AddNewLocalSpxxRow(ByVal strSpbm As String, ByVal strName As String, ByVal strPrice As String) As Integer
        '新建商品信息实体-本地信息
        Dim fSpxx As New frmSP_SPXX_Spxx
        fSpxx.Owner = Me
        fSpxx.txtSpbm.Text = strSpbm
        fSpxx.txtSPMC.Text = strName
        fSpxx.txtDj.Text = strPrice
        fSpxx.sBiz = sBiz
        If fSpxx.ShowDialog = Windows.Forms.DialogResult.OK Then
            strSpbm = fSpxx.txtSpbm.Text
            strName = fSpxx.txtSPMC.Text
            strPrice = fSpxx.txtDj.Text
            Return sBiz.sSpxxMod.sSpxx.InsertLocalSpxxByStr(sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, strSpbm, strName, strPrice)
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Reuses the first owned query form if one exists. Otherwise it creates one owned by this
    ''' form, so later calls find it in OwnedForms. On OK, the chosen code is put into the code box
    ''' and looked up through GetSpxx.
    ''' </summary>
    Private Sub ShowPosQry(ByVal strQry As String)
        For Each frmo As Form In OwnedForms
            If TypeOf frmo Is frmSP_POS_Qry Then
                CType(frmo, frmSP_POS_Qry).strSptm = strQry
                If frmo.ShowDialog = Windows.Forms.DialogResult.OK Then
                    txtSpbm.Text = CType(frmo, frmSP_POS_Qry).strSptm
                    GetSpxx()
                    txtSpbm.Clear()
                    txtSpbm.SelectAll()
                End If
                Exit Sub
            End If
        Next
        Dim fPosQry As New frmSP_POS_Qry
        Try
            fPosQry.Owner = Me
            fPosQry.sBiz = sBiz
            fPosQry.WindowState = FormWindowState.Normal
            fPosQry.StartPosition = FormStartPosition.CenterParent
            fPosQry.strSptm = strQry
            If fPosQry.ShowDialog = Windows.Forms.DialogResult.OK Then
                txtSpbm.Text = fPosQry.strSptm
                GetSpxx()
                txtSpbm.Clear()
                txtSpbm.SelectAll()
            End If
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' When the database is not ready, iSalesCount is kept so a later call can still send it.
    ''' </summary>
    Private Sub UpdateUserGrade()
        If sBiz.IsDbReady Then
            sBiz.sUserMod.sVVUser.AddGrade(sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, iSalesCount)
            iSalesCount = 0
        End If
    End Sub

    ''' <summary>
    ''' Enter in the quantity box adds the item whose code is in the code box, provided the quantity
    ''' starts with a digit. Focus then returns to the code box.
    ''' </summary>
    Private Sub txtSl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSl.KeyDown
        If e.KeyCode = Keys.Enter And txtSpbm.Text.Trim <> "" Then
            If txtSl.Text.Length > 0 AndAlso Char.IsDigit(txtSl.Text, 0) Then
                GetSpxx()
                txtSpbm.Clear()
                txtSpbm.Focus()
            End If
        End If
    End Sub

    Private Sub txtSl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSl.KeyPress
        sBiz.sComm.KeyPressLimitNum(e)
    End Sub

    ''' <summary>
    ''' Empty text, or text longer than 7 characters, resets the quantity to 1, so 9999999 is the
    ''' largest all-digit value kept.
    ''' </summary>
    Private Sub txtSl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSl.LostFocus
        Try
            If txtSl.Text.Trim = "" Or txtSl.Text.Length > 7 Then
                txtSl.Text = "1"
            End If
            txtSl.Text = txtSl.Text
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            MsgBox("数字格式有误，请检查", MsgBoxStyle.Critical, "提示")
            txtSl.Focus()
            txtSl.SelectAll()
        End Try
    End Sub
    ''' <summary>
    ''' Handles both the sale button and the Enter path. A zero total does nothing.
    ''' </summary>
    Private Sub actPay(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSale.Click
        If dSpSum <> 0 Then
            SaveXsxx()
        End If
    End Sub
    ''' <summary>
    ''' Shows the payment dialog with the total rounded to one decimal (37.46 shows as "37.50"). On
    ''' OK it saves the sale, prints when the result asks for it, and switches to the finished
    ''' state. The dialog is disposed on every path.
    ''' </summary>
    Public Sub SaveXsxx()
        Dim fPay As New frmSP_POS_Pay
        fPay.sBiz = sBiz
        If dSpSum >= 1000000 Then
            MsgBox("总金额不允许超过1000000,请检查", MsgBoxStyle.Information, "提示")
            fPay.Dispose()
            Exit Sub
        End If
        fPay.lblJe.Text = Math.Round(dSpSum, 1).ToString("#0.00")
        fPay.txtPay.Text = Math.Round(dSpSum, 1).ToString
        fPay.txtPay.Focus()
        fPay.txtPay.SelectAll()
        If fPay.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The save receives lblJe.Text, the unrounded total with two decimals, and not the
            ' rounded figure shown in the payment dialog.
            Dim rltSave As bizSpxx.pub.clsTResult.rltSpxxPosSave
            '产生出货单和入库单
            rltSave = sBiz.bizSpPosSaveSpxs(DsSpxs1, lblJe.Text, fPay.txtBz.Text, dtpSale.Value, fPay.cbxPrintType.Text, "", iSalesCount)
            '打印
            If rltSave.bPrintBig Then
                PosPrintBig(Me.DsSpxs1)
            End If

            ' Entry controls are now disabled and print, next and send are enabled.
            bSaleState = False
            ShowButtonEnable()
        End If
        fPay.Dispose()
    End Sub
    ''' <summary>
    ''' If the header or footer print parameter is empty, the print settings dialog opens first and
    ''' its errors are ignored. The sale data is then bound to every owned print form and each is
    ''' shown. Only when none exists is a new one created and owned by this form.
    ''' </summary>
    Private Sub PosPrintBig(ByVal dsSpxsIn As dsSpxs)
        Dim bPrinted As Boolean = False
        '打印-----------------------------------------
        Dim strHead As String = sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("txtPosPrnTitle.Text", clsTCsb.EffectRange.All)
        Dim strTail As String = sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("txtPosPrnTail.Text", clsTCsb.EffectRange.All)
        If String.IsNullOrEmpty(strHead) Or String.IsNullOrEmpty(strTail) Then
            Dim fPrintSet As New frmConfig_splc
            Try
                fPrintSet.sBiz = sBiz
                fPrintSet.tpPrint.Show()
                fPrintSet.ShowDialog()
            Catch ex As Exception

            End Try
        End If
        ' The loop does not stop at the first match, so every owned print form is shown in turn.
        For Each frmo As Form In OwnedForms
            If TypeOf frmo Is rptSpxx.frmPOS_PRINT Then
                CType(frmo, rptSpxx.frmPOS_PRINT).sBiz = sBiz
                CType(frmo, rptSpxx.frmPOS_PRINT).dsSpxsBindingSource.DataSource = dsSpxsIn
                frmo.ShowDialog()
                bPrinted = True
            End If
        Next
        If Not bPrinted Then
            Dim fPrintPos As New rptSpxx.frmPOS_PRINT
            Try
                fPrintPos.Owner = Me
                CType(fPrintPos, rptSpxx.frmPOS_PRINT).sBiz = sBiz
                CType(fPrintPos, rptSpxx.frmPOS_PRINT).dsSpxsBindingSource.DataSource = dsSpxsIn
                fPrintPos.WindowState = FormWindowState.Normal
                fPrintPos.StartPosition = FormStartPosition.CenterParent
                fPrintPos.ShowDialog()
            Catch ex As Exception
                PCLASS_B001.pub.clsTTrace.TraceError(ex)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Starts a new sale: it resets the totals and both tables, takes a new operation ID,
    ''' recomputes the sales still needed, adds a fresh header row and reopens entry. Errors are
    ''' traced and the form keeps whatever state it had reached.
    ''' </summary>
    Public Sub InitFaceData()
        Try
            dSpSum = 0
            iSpCount = 0
            DsSpxs1.POS销售商品.Rows.Clear()
            DsSpxs1.POS销售单.Rows.Clear()
            lblJe.Text = dSpSum.ToString("#0.00")
            lblCzid.Text = sBiz.sComm.GetCZID("XSD")

            If Not sBiz.sUserMod.gVvUserInfo.IsREMAINNull Then
                ' Example: REMAIN 5 and iSalesCount 5 give 0, which triggers the grade-up branch.
                iCurSalesCount = sBiz.sUserMod.gVvUserInfo.REMAIN - iSalesCount
                If iCurSalesCount < 1 Then
                    ' The count is flushed before the local grade is raised. REMAIN is then set to
                    ' 99 in the in-memory user info.
                    UpdateUserGrade()
                    sBiz.sUserMod.gVvUserInfo.GRADE += CShort(1)
                    sBiz.sUserMod.gVvUserInfo.REMAIN = CShort(99)
                End If
            End If
            Dim sToolTips As String = "等级:" & CInt(sBiz.sUserMod.gVvUserInfo.GRADE) & ",升级剩余:" & iCurSalesCount & ",VV币:" & iVVGolds
            lblUser.Text = sBiz.sUserMod.gVvUserInfo.VV_ID.ToString & "(等级:" & CInt(sBiz.sUserMod.gVvUserInfo.GRADE) & ")"
            ToolTip1.SetToolTip(lblUser, sToolTips)

            AddXsxx()
            bSaleState = True
            ShowButtonEnable()
            txtSpbm.Focus()
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Adds the single header row for the sale, keyed by lblCzid, so it must run after lblCzid has
    ''' been refreshed. The member operation ID starts empty.
    ''' </summary>
    Public Sub AddXsxx()
        Try
            rowSpxs_t = DsSpxs1.POS销售单.NewPOS销售单Row
            rowSpxs_t.操作ID = lblCzid.Text
            rowSpxs_t.操作员 = sBiz.sUserMod.gVvUserInfo.VV_ID.ToString
            rowSpxs_t.会员操作ID = ""
            rowSpxs_t.操作时间 = Now
            DsSpxs1.POS销售单.AddPOS销售单Row(rowSpxs_t)
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Asks before discarding the current items.
    ''' </summary>
    Public Sub ClearAllData()
        If MsgBox("是否清除当前销售单中的商品信息?", MsgBoxStyle.YesNo, "样例平台销售系统") = MsgBoxResult.Yes Then
            InitFaceData()
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearAllData()
    End Sub

    ''' <summary>
    ''' Removes the selected detail row and subtracts its line total from the sale total and, when
    ''' eligible, from the points total.
    ''' </summary>
    Private Sub actDelSpxx(ByVal sender As Object, ByVal e As System.EventArgs) Handles 删除当前DToolStripMenuItem.Click
        If dgMain.CurrentRow IsNot Nothing AndAlso dgMain.CurrentRow.Index >= 0 Then
            Try
                ' If the bound item is not a DataRowView, TryCast yields Nothing and the next line
                ' throws into the handler, which leaves the totals unchanged.
                rowSpxs_d = TryCast(TryCast(dgMain.CurrentRow.DataBoundItem, DataRowView).Row, dsSpxs.POS销售商品Row)
                dSpSum -= rowSpxs_d.销售总金额
                '不积分的商品
                If rowSpxs_d.Is是否不积分Null Then
                    dSpSumHy -= rowSpxs_d.销售总金额
                Else
                    If Not (rowSpxs_d.是否不积分) Then
                        dSpSumHy -= rowSpxs_d.销售总金额
                    Else
                    End If
                End If
                iSpCount -= 1
                DsSpxs1.POS销售商品.Rows.Remove(rowSpxs_d)
                lblJe.Text = dSpSum.ToString("#0.00")
            Catch ex As Exception
                PCLASS_B001.pub.clsTTrace.TraceError(ex)
                MsgBox("很抱歉出错了:" & ex.Message)
                Exit Sub
            End Try
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub actQrySpxx(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQrySpxx.Click
        ShowPosQry("")
    End Sub

    ''' <summary>
    ''' Shows the user info dialog only when the database is ready, reusing an owned one if present.
    ''' </summary>
    Private Sub lblUser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblUser.Click
        If sBiz.IsDbReady Then
            For Each frmo As Form In OwnedForms
                If TypeOf frmo Is wclUser.frmMyInfo Then
                    frmo.ShowDialog()
                    Exit Sub
                End If
            Next
            Dim fMyInfo As New wclUser.frmMyInfo
            Try
                fMyInfo.Owner = Me
                CType(fMyInfo, wclUser.frmMyInfo).sBiz = sBiz
                fMyInfo.WindowState = FormWindowState.Normal
                fMyInfo.StartPosition = FormStartPosition.CenterParent
                fMyInfo.ShowDialog()
            Catch ex As Exception
                PCLASS_B001.pub.clsTTrace.TraceError(ex)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Toggles the account tree, loading the friend and supplier lists when it is shown.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        If tvVVInfo.Visible Then
            tvVVInfo.Visible = False
        Else
            tvVVInfo.Visible = True
            tvVVInfo.BringToFront()
            tvVVInfo.Focus()
            If iSelectNodeCount < 1 Then
                getFriendList()
                getCoList()
                tvVVInfo.ExpandAll()
            End If
        End If
    End Sub
    Private Sub getFriendList()
        Try
            Dim dsVV As New dsVVInfo
            ' The filter selects accounts that are neither suppliers nor producers.
            dsVV = sBiz.sSpxxMod.sSpxx.GetVVInfo(dsVV, "and (not(IS_SUPPLIER=1 or IS_PRODUCER=1))")
            tvVVInfo.Nodes("VV_FRIEND").Nodes.Clear()
            For Each row1 As dsVVInfo.VVINFORow In dsVV.VVINFO.Rows
                ' Each node's key is the VV_ID, which AfterSelect reads back as the recipient.
                tvVVInfo.Nodes("VV_FRIEND").Nodes.Add(row1.VV_ID.ToString, row1.VV_NAME & "(" & row1.VV_ID.ToString & ")")
            Next
            tvVVInfo.Nodes("VV_FRIEND").ExpandAll()
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Sub
    Private Sub getCoList()
        Try
            Dim dsVV As New dsVVInfo
            ' The filter selects suppliers or producers with a VV_ID above 0.
            dsVV = sBiz.sSpxxMod.sSpxx.GetVVInfo(dsVV, "and (IS_SUPPLIER=1 or IS_PRODUCER=1) and (VV_ID>0)")
            tvVVInfo.Nodes("VV_SUPPLIER").Nodes.Clear()
            For Each row1 As dsVVInfo.VVINFORow In dsVV.VVINFO.Rows
                tvVVInfo.Nodes("VV_SUPPLIER").Nodes.Add(row1.VV_ID.ToString, row1.CO_NAME & "(" & row1.VV_ID.ToString & ")")
            Next
            tvVVInfo.Nodes("VV_SUPPLIER").ExpandAll()
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only nodes with numeric keys (account entries) fill the recipient box and hide the tree.
    ''' Selecting a group node just clears the box.
    ''' </summary>
    Private Sub tvVVInfo_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvVVInfo.AfterSelect
        txtVVReceive.Clear()
        Try
            If IsNumeric(e.Node.Name) Then
                txtVVReceive.Text = e.Node.Name
                tvVVInfo.Visible = False
            End If
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the tree as soon as it loses focus.
    ''' </summary>
    Private Sub tvVVInfo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tvVVInfo.LostFocus
        tvVVInfo.Visible = False
    End Sub
    ''' <summary>
    ''' Starts the next sale after a finished one.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        InitFaceData()
    End Sub
    ''' <summary>
    ''' The two control sets are exclusive: entry controls are enabled while building a sale, and
    ''' print, next and send are enabled after payment.
    ''' </summary>
    Private Sub ShowButtonEnable()
        If bSaleState Then
            btnSale.Enabled = True
            btnPrint.Enabled = False
            btnNext.Enabled = False
            btnSend.Enabled = False

            btnClear.Enabled = True
            txtSpbm.Enabled = True
            txtSl.Enabled = True
            btnQrySpxx.Enabled = True
        Else
            btnSale.Enabled = False
            btnPrint.Enabled = True
            btnNext.Enabled = True
            btnSend.Enabled = True


            btnClear.Enabled = False
            txtSpbm.Enabled = False
            txtSl.Enabled = False
            btnQrySpxx.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Reprints the finished sale from the same dataset.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        PosPrintBig(Me.DsSpxs1)
    End Sub

    ''' <summary>
    ''' Sending requires a recipient, a ready database, a recipient account that exists and a header
    ''' row. The sale goes out only when it has detail rows.
    ''' </summary>
    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        If txtVVReceive.Text.Trim.Length = 0 Then
            MsgBox("请设置或选择客户VV号", MsgBoxStyle.Information, "样例平台")
            Exit Sub
        End If
        If sBiz.IsDbReady Then
            If Not sBiz.sUserMod.sVVUser.CheckExistVVID(txtVVReceive.Text.Trim) Then
                MsgBox("接受VV号不存在", MsgBoxStyle.Information, "样例平台")
                Exit Sub
            End If
        Else
            MsgBox("无法连接网络服务器,请检查网络状态", MsgBoxStyle.Information, "样例平台")
            Exit Sub
        End If
        Try
            ' Each check that fails shows a message and stops here.
            If DsSpxs1.POS销售单.Count < 1 Then
                MsgBox("没有销售数据,请检查", MsgBoxStyle.Information, "样例平台")
                Exit Sub
            End If
            ' With no detail rows, nothing is sent and no message is shown.
            If DsSpxs1.POS销售商品.Count > 0 Then
                Dim strReturn As String = ""
                Dim strSend As String = txtVVReceive.Text
                ' Success is a result above 0. The spend is then recorded and the button disabled
                ' until ShowButtonEnable runs again.
                If sBiz.sUserMod.sVVUser.SendDMail(sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, strSend, DsSpxs1, libUser.clsTVVReg.DMailType.SP_CKKD, "出货单转入库单") > 0 Then
                    sBiz.sUserMod.sVVUser.AddSpends_DMailSpxx(sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, strSend)
                    strReturn &= "成功发送:" & strSend & vbNewLine
                    btnSend.Enabled = False
                    MsgBox(strReturn, MsgBoxStyle.OkOnly, "样例平台")
                Else
                    strReturn += "发送失败:" & strSend & vbNewLine
                    MsgBox(strReturn, MsgBoxStyle.OkOnly, "样例平台")
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            MsgBox("出错了:" & ex.Message, MsgBoxStyle.Information, "样例平台")
        End Try

    End Sub

    ''' <summary>
    ''' Changing the text does nothing; lookups happen only on Enter.
    ''' </summary>
    Private Sub txtSpbm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSpbm.TextChanged

    End Sub

    Private Sub txtVVReceive_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVVReceive.TextChanged

    End Sub
End Class
