' Runs the till screen's sale entry, menu and toolbar commands, and contact tree for the POS form.
' The current sale lives in the POS销售单 and POS销售商品 tables of DsSpxs1, with the running total in
' dSpSum and the selected line in iCurLine. InitFaceData, line editing and deletion all keep these
' values in step. The menu and button handlers mostly reuse an already-owned child form if one
' exists, otherwise they create a new one, pass it sBiz and show it, sending any exception to the
' trace log. After dialogs that can change contacts, tvVVInfo is rebuilt through
' bizFriendGetListToNodeChild.
Imports bizSpxx
Imports libSpxx
Partial Public Class frmSP_POS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the form back into the waiting state with an empty sale and a fresh document id. The
    ''' old header and line rows must be cleared before bizSpPosAddNewXsxx adds the new header, or
    ''' rows from the previous sale would stay in the dataset.
    ''' </summary>
    Private Sub InitFaceData()
        Try
            dSpSum = 0
            iSpCount = 0
            sbpStatus.Text = "待销售状态"
            bSaleState = False
            Me.lblHYCARD.Text = ""
            DsSpxs1.POS销售商品.Rows.Clear()
            DsSpxs1.POS销售单.Rows.Clear()
            ' Sets the grid's CurrencyManager position through the iCurLine property, so there is
            ' no selected line until one is added or clicked.
            iCurLine = -1
            lblJe.Text = dSpSum.ToString
            ' Fetches a new document id for the "XSD" type and stores it in the label first,
            ' because the next call reads its id back from lblCzid.Text.
            lblCzid.Text = Me.sBiz.sSpxxMod.sSpxx.GetCzID("XSD")
            ShowUserInfo()
            Me.sBiz.bizSpPosAddNewXsxx(DsSpxs1, lblCzid.Text)
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Sub

    Private Sub ClearAllData()
        ' The reset happens only after the cashier confirms. Answering No keeps the lines and the
        ' total untouched.
        If MsgBox("是否清除当前销售单中的商品信息?", MsgBoxStyle.YesNo, "示例商城销售系统") = MsgBoxResult.Yes Then
            InitFaceData()
        End If

    End Sub

    ''' <summary>
    ''' Opens the edit dialog for the current line and, on OK, rewrites its quantity, price and
    ''' discount and adjusts the sale total. The barcode box is cleared in every case.
    ''' </summary>
    Private Sub ModiSpxx()
        frmPosModi.Top = dgMain.Parent.Top + 90 + iCurLine * (dgMain.PreferredRowHeight + 6)
        frmPosModi.Left = 360
        frmPosModi.Height = 200
        ' If that position would push the 200-high dialog past the bottom of the grid, it is
        ' pinned at parent top + 200 instead.
        If frmPosModi.Top > dgMain.Parent.Top + dgMain.Height - frmPosModi.Height Then
            frmPosModi.Top = dgMain.Parent.Top + 200
        End If
        If iCurLine >= 0 AndAlso iCurLine < DsSpxs1.POS销售商品.Count Then
            rowSpxs_d = DsSpxs1.POS销售商品(iCurLine)
            frmPosModi.lblSpmc.Text = rowSpxs_d.商品名称
            frmPosModi.lblSpsl.Text = rowSpxs_d.销售数量.ToString
            frmPosModi.txtNewSpsl.Text = rowSpxs_d.销售数量.ToString
            frmPosModi.txtSpjg.Text = rowSpxs_d.销售单价.ToString
            frmPosModi.txtZkl.Text = rowSpxs_d.打折率.ToString
            frmPosModi.sBiz = Me.sBiz
            If frmPosModi.ShowDialog = Windows.Forms.DialogResult.OK Then
                rowSpxs_d.销售数量 = Double.Parse(frmPosModi.txtNewSpsl.Text)
                rowSpxs_d.销售单价 = Decimal.Parse(frmPosModi.txtSpjg.Text)
                rowSpxs_d.打折率 = Decimal.Parse(frmPosModi.txtZkl.Text)
                ' A rate entered as a percentage is scaled down, so 85 becomes 0.85. Values of 1
                ' or less are taken as a fraction already.
                If rowSpxs_d.打折率 > 1 Then
                    rowSpxs_d.打折率 = rowSpxs_d.打折率 / 100
                End If
                rowSpxs_d.折后金额 = rowSpxs_d.销售单价 * rowSpxs_d.打折率
                ' The line's old total is taken off before it is recomputed and added back, so
                ' dSpSum stays the sum of all line totals. For example, price 10, rate 0.85 and
                ' quantity 2 give a unit price after discount of 8.5 and a line total of 17.
                dSpSum -= rowSpxs_d.销售总金额
                rowSpxs_d.销售总金额 = rowSpxs_d.销售单价 * rowSpxs_d.打折率 * rowSpxs_d.销售数量
                dSpSum += rowSpxs_d.销售总金额
                lblJe.Text = dSpSum.ToString
            End If
        End If
        txtSpbm.Text = ""

    End Sub

    ''' <summary>
    ''' Opens the product download window modelessly, or shows the existing one again if this form
    ''' already owns one with that name.
    ''' </summary>
    Private Sub ShowSpxz()
        Dim bFrm As Boolean
        Dim i As Integer
        For i = 0 To Me.OwnedForms.Length - 1
            Dim f As Form
            f = Me.OwnedForms(i)
            If f.Name = "frmSP_SPXZ_V2" Then
                bFrm = True
                ' Exit For leaves i at the matching form's index. The Else branch below relies on
                ' this to fetch that same form.
                Exit For
            Else
                bFrm = False
            End If
        Next

        If Not bFrm Then
            '没有这个窗体,显示新的窗体

            Dim frmSpxz As New frmSP_SPXZ_V2
            frmSpxz.sBiz = Me.sBiz

            Try
                Me.sBiz.sLog.AddLog("打开商品下载模块", Me.sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, "")

                frmSpxz.Owner = Me
                frmSpxz.StartPosition = FormStartPosition.CenterScreen
                frmSpxz.WindowState = FormWindowState.Normal
                ' Show rather than ShowDialog keeps the till usable while the download window is
                ' open.
                frmSpxz.Show()
            Catch ex As Exception
                PCLASS_B001.pub.clsTTrace.TraceError(ex)
            End Try
        Else
            '已经存在这个窗体,显示原有窗体.
            Dim f As Form
            f = Me.OwnedForms(i)
            f.StartPosition = FormStartPosition.CenterScreen
            f.Show()
        End If
    End Sub

    Private Sub actAbout(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关于ToolStripMenuItem.Click
        Dim f As frmAbout
        f = New frmAbout
        Try
            Me.sBiz.sLog.AddLog("打开操作关于模块", Me.sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, "")
            f.StartPosition = FormStartPosition.CenterParent
            f.sBiz = sBiz
            f.ShowDialog()
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try

    End Sub

    Private Sub actMenuShow(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 隐藏菜单ToolStripMenuItem.Click
        ' Toggles the main menu bar between visible and hidden.
        If Me.MenuStrip1.Visible = True Then Me.MenuStrip1.Visible = False Else Me.MenuStrip1.Visible = True

    End Sub

    Private Sub actMyQry(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 我的疑问ToolStripMenuItem.Click, btnHelp.Click
        Dim frmQry As New wclUser.frmMyHelp
        Try

            frmQry.sBiz = sBiz
            frmQry.Owner = Me
            ' Makes the help window the same position and size as the till window, so it covers
            ' it.
            frmQry.Left = Me.Left
            frmQry.Top = Me.Top
            frmQry.Width = Me.Width
            frmQry.Height = Me.Height
            frmQry.WindowState = FormWindowState.Normal
            frmQry.ShowDialog()
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Sub

    Private Sub actSoftReg(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 购买序列号ToolStripMenuItem.Click
        Dim sZcm_Pos, sZcm, sFormText As String
        Dim f As frmPayInput
        Try

            f = New frmPayInput
            f.sBiz = Me.sBiz
            f.Owner = Me
            f.WindowState = FormWindowState.Normal
            f.StartPosition = FormStartPosition.CenterParent
            PCLASS_B001.pub.clsTTrace.TraceInformation _
                            ("打开申请序列号模块", Me.sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, "")

            ' Any result except Abort goes on to re-check registration. If the stored parameter
            ' text is empty or the check fails, the window title is left unchanged.
            If f.ShowDialog <> Windows.Forms.DialogResult.Abort Then
                sZcm = Me.sBiz.sUserMod.sVVUser. _
                            getSQMName(Me.sBiz.AppInfo.sAppName, Me.sBiz.AppInfo.sVerType)
                sZcm_Pos = Me.sBiz.sUserMod.sVVUser. _
                            GetZCMName(Me.sBiz.AppInfo.sAppName, Me.sBiz.AppInfo.sVerType)
                ' The registration text is read from the shared global parameter whose name comes
                ' from GetZCMName.
                sFormText = Me.sBiz.sSpxxMod.sCsb. _
                    GetGlobalParaMemo(sZcm_Pos, clsTCsb.EffectRange.Pubshared)
                If sFormText.Length > 0 Then
                    If Me.sBiz.sUserMod.sVVUser. _
                            IsSoftRegByZcmV2(Me.sBiz.AppInfo.sAppName, _
                                    Me.sBiz.AppInfo.sVerType, sFormText) Then
                        Me.Text = Me.sBiz.bizSoftRegCheckPosReg.strFormText
                    End If
                End If

            End If

        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            MsgBox("出错:" & ex.Message, MsgBoxStyle.Exclamation, "示例商城")
        End Try
    End Sub

    Private Sub actPay(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 付款ToolStripMenuItem.Click, btnPay.Click
        ' A payment is saved only when the total is above 0.01, so an empty or zero-value sale
        ' does nothing.
        If dSpSum > 0.01 Then
            SaveXsxx()
        End If

    End Sub

    Private Sub actSaveGdxx(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 挂单ToolStripMenuItem.Click, btnHang.Click
        SaveGdxx()
    End Sub

    Private Sub actGetGdspxx(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 解挂ToolStripMenuItem.Click, btnResume.Click
        ' A held sale can be resumed only while bSaleState is False, the state InitFaceData sets.
        ' Otherwise the cashier gets a message instead.
        If bSaleState = False Then
            GetGdSpxx()
        Else
            MsgBox("当前处理销售状态,不能解挂", MsgBoxStyle.Information, "提示")

        End If

    End Sub

    Private Sub actClearAllData(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 全清ToolStripMenuItem.Click, btnDelAll.Click
        ClearAllData()
    End Sub

    Private Sub actSptj(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 统计ToolStripMenuItem.Click, btnCount.Click
        Try
            Dim f As frmSP_TJ_POS = New frmSP_TJ_POS
            f.sBiz = Me.sBiz

            f.Owner = Me
            f.StartPosition = FormStartPosition.CenterParent
            f.ShowDialog()
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Sub

    Private Sub actModiNextSpsl(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 数量ToolStripMenuItem.Click, btnNum.Click
        ' Moves focus to the quantity box with its text selected, so typing replaces the old
        ' quantity.
        txtSl.Focus()
        txtSl.SelectAll()
    End Sub

    Private Sub actModiCurSpsl(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改价格ToolStripMenuItem.Click, 修改折扣ToolStripMenuItem.Click, btnModi.Click
        ModiSpxx()

    End Sub

    Private Sub ShowConfig()
        Try
            Dim f As Config
            f = New Config
            f.sBiz = sBiz
            f.ShowDialog()


            ' The settings are re-read after the config dialog closes, so changes take effect at
            ' once. The LED display is started on port 1 when "COM1" is stored and on port 2 for
            ' any other value, and only when the stored flag is exactly "True".
            If sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("cbkShowLED.Checked", clsTCsb.EffectRange.Pubshared) = "True" Then
                If sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("cbxScreen.Text", clsTCsb.EffectRange.Pubshared) = "COM1" Then
                    sBiz.sSpxxMod.sLedShow.Init(1)
                    sBiz.sSpxxMod.sLedShow.bEnable = True
                Else
                    sBiz.sSpxxMod.sLedShow.Init(2)
                    sBiz.sSpxxMod.sLedShow.bEnable = True
                End If
            End If
            ' The printer port comes from the operator-scoped setting, while the LED settings
            ' above are shared ones.
            sPrint.strPort = sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("cbxPrint.Text", clsTCsb.EffectRange.optHandId)
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try

    End Sub

    Private Sub actConfig(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 系统设置ToolStripMenuItem.Click, btnSetup.Click
        ShowConfig()
    End Sub

    Private Sub actShowSpxz(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ShowSpxz()
    End Sub

    Private Sub actModiUserPwd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改密码ToolStripMenuItem.Click
        Try
            Dim f As wclUser.frmPassChg = New wclUser.frmPassChg
            f.sBiz = sBiz
            f.ShowDialog()
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try

    End Sub

    Private Sub actVVSpend(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 消费记录ToolStripMenuItem.Click
        Dim f As wclUser.frmVVSpend = New wclUser.frmVVSpend
        f.sBiz = sBiz
        f.gUserId = Me.sBiz.sUserMod.gVvUserInfo.VV_ID.ToString
        Try
            Me.sBiz.sLog.AddLog("打开消费查询模块", Me.sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, "")
            f.Owner = Me
            f.ShowDialog()
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Sub

    Private Sub actDelSpxx(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click, btnDel.Click
        ' The line is deleted only when the index is inside the table and the quantity box does
        ' not have focus. This keeps a delete from removing a sale line while the cashier is
        ' editing the quantity.
        If iCurLine >= 0 And iCurLine < DsSpxs1.POS销售商品.Count And Not txtSl.Focused Then

            rowSpxs_d = DsSpxs1.POS销售商品(iCurLine)
            ' The row's total and the item count are taken off before the row is removed, while
            ' its values can still be read.
            dSpSum = dSpSum - rowSpxs_d.销售总金额
            iSpCount = iSpCount - 1
            DsSpxs1.POS销售商品.Rows.Remove(rowSpxs_d)
            ' After a delete the last remaining line becomes current. When the table becomes
            ' empty, this is -1.
            iCurLine = DsSpxs1.POS销售商品.Count - 1
            lblJe.Text = dSpSum.ToString
        End If
    End Sub

    Private Sub actGoPreSpxx(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 转到上一条商品ToolStripMenuItem.Click
        ' Stops at the first line, so iCurLine never goes below 0 here.
        If iCurLine > 0 Then
            dgMain.UnSelect(iCurLine)
            iCurLine = iCurLine - 1
            dgMain.Select(iCurLine)
        End If
    End Sub

    Private Sub actGoNextSpxx(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 转到下一条商品ToolStripMenuItem.Click
        ' Stops at the last line, so iCurLine never passes Count - 1.
        If iCurLine < DsSpxs1.POS销售商品.Rows.Count - 1 Then
            dgMain.UnSelect(iCurLine)
            iCurLine = iCurLine + 1
            dgMain.Select(iCurLine)
        End If
    End Sub

    Private Sub actGoEvletec(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 访问网站ToolStripMenuItem.Click
        Dim strHomeURL As String
        strHomeURL = "http://www.evletec.example"
        ' Opens the link with the shell's default handler.
        Call Process.Start(strHomeURL)
    End Sub

    Private Sub actClose(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 退出系统ToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub actQrySpxx(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click, btnQuery.Click
        ShowPosQry("")
    End Sub


    Private Sub actHY_Hyxx(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 会员YToolStripMenuItem.Click, btnVip.Click
        Dim f As Form

        Dim Frm As Form

        ' If a member dialog is already owned, it is reused with its card box and dataset cleared.
        ' OK copies the chosen member id into lblHYCARD, and any other result blanks it.
        For Each Frm In Me.OwnedForms
            If TypeOf (Frm) Is frmSP_POS_HY Then
                Dim fh As frmSP_POS_HY = DirectCast(Frm, frmSP_POS_HY)
                fh.txtCard.Text = ""
                fh.txtCard.Focus()
                fh.DsHyxx1.Clear()

                If Frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    lblHYCARD.Text = fh.strHyxxCzid
                Else
                    lblHYCARD.Text = ""
                End If

                Exit Sub

            End If
        Next
        f = New frmSP_POS_HY
        Try
            f.Owner = Me
            DirectCast(f, frmSP_POS_HY).sBiz = sBiz
            f.WindowState = FormWindowState.Normal
            f.StartPosition = FormStartPosition.CenterParent
            If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                lblHYCARD.Text = DirectCast(f, frmSP_POS_HY).strHyxxCzid
            Else
                lblHYCARD.Text = ""
            End If
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)

        End Try


    End Sub


    Private Sub pnlR1T1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                      Handles pnlR1T1.Click, _
                                        lblUser.Click, lblOper.Click
        Dim f As Form
        ' Does nothing until the database connection is ready.
        If Not Me.sBiz.IsDbReady Then
            Return
        End If
        For Each f In Me.OwnedForms
            If TypeOf (f) Is wclUser.frmMyInfo Then
                f.ShowDialog()

                Exit Sub
            End If
        Next
        f = New wclUser.frmMyInfo
        Try
            f.Owner = Me
            DirectCast(f, wclUser.frmMyInfo).sBiz = Me.sBiz
            f.WindowState = FormWindowState.Normal
            f.StartPosition = FormStartPosition.CenterParent
            f.ShowDialog()
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Sub
    Private Sub tspAddCo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tspAddCo.Click, tsmiAdd.Click

        Dim f As Form

        For Each f In Me.OwnedForms
            If TypeOf (f) Is frmCoAdd Then
                f.ShowDialog()
                Exit Sub
            End If
        Next
        f = New frmCoAdd
        Try
            f.Owner = Me
            DirectCast(f, frmCoAdd).sBiz = Me.sBiz
            f.WindowState = FormWindowState.Normal
            f.StartPosition = FormStartPosition.CenterParent
            f.ShowDialog()
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
        ' Rebuilds the contact tree after the dialog closes, so any contact added there shows up.
        Me.sBiz.bizFriendGetListToNodeChild(tvVVInfo)

    End Sub

    Private Sub tsbFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFind.Click, tsmiFind.Click
        Dim f As Form

        For Each f In Me.OwnedForms
            If TypeOf (f) Is frmVVFind Then
                f.ShowDialog()
                Exit Sub
            End If
        Next
        f = New frmVVFind
        Try
            f.Owner = Me
            DirectCast(f, frmVVFind).sBiz = Me.sBiz
            f.WindowState = FormWindowState.Normal
            f.StartPosition = FormStartPosition.CenterParent
            f.ShowDialog()
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
        Me.sBiz.bizFriendGetListToNodeChild(Me.tvVVInfo)

    End Sub

    Private Sub tvVVInfo_AfterExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) _
        Handles tvVVInfo.AfterExpand

        Me.sBiz.bizFriendGetListToNodeChild(tvVVInfo)
    End Sub

    Private Sub tvVVInfo_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) _
       Handles tvVVInfo.AfterSelect

        Me.sBiz.bizFriendGetListToNodeChild(tvVVInfo)

    End Sub

    Private Sub tsbDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDel.Click
        Dim sParentName, sNodeTag As String
        Dim sParentText, sNodeText As String
        Dim sId As String
        Try

            ' The selected node's name is the company name under VV_SUPPLIER and the contact id
            ' under VV_FRIEND. The parent node's name decides which delete call is used.
            sParentName = clsTTree.GetTreeViewSelectedNodeName(tvVVInfo)

            sNodeTag = clsTTree.GetTreeViewSelectedNodeParentName(tvVVInfo)
            ' An empty node name means nothing usable is selected, so the method exits before any
            ' delete or tree refresh.
            If sParentName.Length <= 0 Then
                Exit Sub

            End If
            If sNodeTag = "VV_SUPPLIER" Then
                sParentText = sParentName

                If MsgBox("确认要删除供应商:" & sParentText & "?", _
                          MsgBoxStyle.YesNo, "示例商城") = MsgBoxResult.Yes Then
                    Me.sBiz.sSpxxMod.sSpxx.DelVVInfoByCoName(sParentText)

                End If
            ElseIf sNodeTag = "VV_FRIEND" Then
                sId = sParentName
                sNodeText = clsTTree.GetTreeViewSelectedNodeText(tvVVInfo)

                If MsgBox("确认要删除联系人:" & sId & "," & sNodeText & "?", _
                    MsgBoxStyle.YesNo, "示例商城") = MsgBoxResult.Yes Then
                    Me.sBiz.sSpxxMod.sSpxx.DelVVInfoByVVId(sId)

                End If

            End If
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try


        ' Runs whether or not a delete happened or an exception was caught, so the tree shows the
        ' stored state again.
        Me.sBiz.bizFriendGetListToNodeChild(Me.tvVVInfo)

    End Sub


    Private Sub 查看资料VToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                            Handles 查看资料VToolStripMenuItem.Click, tvVVInfo.DoubleClick
        Dim sParentName, sNodeTag As String
        Dim sParentText, sNodeText As String
        Dim sId As String
        Try

            sParentName = clsTTree.GetTreeViewSelectedNodeName(tvVVInfo)

            sNodeTag = clsTTree.GetTreeViewSelectedNodeParentName(tvVVInfo)
            If sParentName.Length <= 0 Then
                Exit Sub

            End If
            ' Supplier nodes open the company detail dialog and contact nodes open the user detail
            ' dialog. Each is filled by loading into its own dataset before it is shown, and an
            ' already-owned instance is reused.
            If sNodeTag = "VV_SUPPLIER" Then
                sParentText = sParentName
                Dim Frm As Form
                For Each Frm In Me.OwnedForms
                    If TypeOf Frm Is frmCoDetail Then
                        Frm.Text = sParentText + "的资料"
                        DirectCast(Frm, frmCoDetail).DsVVInfo1 = sBiz.sSpxxMod.sSpxx.GetVVInfoByCoName(DirectCast(Frm, frmCoDetail).DsVVInfo1, sParentText)
                        Frm.ShowDialog()
                        Exit Sub
                    End If

                Next

                Frm = New frmCoDetail
                Try
                    Frm.Owner = Me
                    DirectCast(Frm, frmCoDetail).sBiz = Me.sBiz
                    Frm.WindowState = FormWindowState.Normal
                    Frm.StartPosition = FormStartPosition.CenterParent
                    Frm.Text = sParentText + "的资料"
                    DirectCast(Frm, frmCoDetail).DsVVInfo1 = sBiz.sSpxxMod.sSpxx.GetVVInfoByCoName(DirectCast(Frm, frmCoDetail).DsVVInfo1, sParentText)
                    Frm.ShowDialog()
                Catch ex As Exception
                    PCLASS_B001.pub.clsTTrace.TraceError(ex)
                End Try

            ElseIf tvVVInfo.SelectedNode.Parent.Name = "VV_FRIEND" Then
                sId = clsTTree.GetTreeViewSelectedNodeName(tvVVInfo)
                sNodeText = clsTTree.GetTreeViewSelectedNodeText(tvVVInfo)

                Dim Frm As Form
                For Each Frm In Me.OwnedForms
                    If TypeOf Frm Is frmVVDetail Then
                        Frm.Text = sNodeText + "(" + sId + ")的资料"
                        DirectCast(Frm, frmVVDetail).DsVVUserInfo1 = sBiz.sUserMod.sVVUser.GetVVUserInfoByVVId(DirectCast(Frm, frmVVDetail).DsVVUserInfo1, sId)

                        Frm.ShowDialog()
                        Exit Sub
                    End If

                Next

                Frm = New frmVVDetail
                Try
                    Frm.Owner = Me
                    DirectCast(Frm, frmVVDetail).sBiz = Me.sBiz
                    Frm.WindowState = FormWindowState.Normal
                    Frm.StartPosition = FormStartPosition.CenterParent
                    Frm.Text = sNodeText + "(" + sId + ")的资料"
                    DirectCast(Frm, frmVVDetail).DsVVUserInfo1 = sBiz.sUserMod.sVVUser.GetVVUserInfoByVVId(DirectCast(Frm, frmVVDetail).DsVVUserInfo1, sId)
                    Frm.ShowDialog()
                Catch ex As Exception
                    PCLASS_B001.pub.clsTTrace.TraceError(ex)
                End Try
            End If
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Sub

    Private Sub tsbMailCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                Handles tsbMailCount.Click
        Dim f As Form

        ' Looks for an existing mail window among the MDI children, unlike the other handlers,
        ' which search OwnedForms.
        For Each f In Me.MdiChildren
            If TypeOf (f) Is frmDMail_Get Then
                f.ShowDialog()

                Exit Sub
            End If
        Next
        f = New frmDMail_Get
        Try
            f.Owner = Me
            ' init must run before the dialog is shown, so the window knows the business object
            ' and the mail type XQ.
            DirectCast(f, frmDMail_Get).init(sBiz, libUser.clsTVVReg.DMailType.XQ)
            Me.sBiz.sLog.AddLog("打开接收商品信息模块", Me.sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, "")
            f.StartPosition = FormStartPosition.CenterParent

            f.ShowDialog()
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Sub

    Private Sub SdToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SdToolStripMenuItem.Click
        PosPrintJjd()
    End Sub

    '交接单:当前VV号今天的销售件数和金额
    Private Function GetJjdStr() As String
        Dim dSl As Double = 0, dJe As Decimal = 0, row As DataRow
        Dim ds As New DataSet
        ' Queries from today to today, which gives a single day's sales lines.
        sBiz.bizGetCxSpxsDay(ds, Today.ToShortDateString, Today.ToShortDateString, "", "")
        If ds.Tables.Contains("POS销售商品") Then
            For Each row In ds.Tables("POS销售商品").Rows
                ' Lines from other operators are skipped, and null quantities or amounts are left
                ' out of the sums. For example, two lines of 2 items for 17 and 1 item for 5.5
                ' give 3 items and 22.50. If the result has no POS销售商品 table, both totals stay 0.
                If row("操作员").ToString <> sBiz.sUserMod.gVvUserInfo.VV_ID.ToString Then Continue For
                If Not IsDBNull(row("销售数量")) Then dSl += CDbl(row("销售数量"))
                If Not IsDBNull(row("销售总金额")) Then dJe += CDec(row("销售总金额"))
            Next
        End If
        Return "交接单" & vbCrLf & "VV号:" & sBiz.sUserMod.gVvUserInfo.VV_ID.ToString & vbCrLf & "交班时间:" & Now.ToString("yyyy-MM-dd HH:mm") & vbCrLf _
            & "------------------------------------" & vbCrLf & "今日销售件数:" & dSl.ToString & vbCrLf & "今日销售金额:" & dJe.ToString("F") & vbCrLf
    End Function

    Private Sub PosPrintJjd()
        Try
            Dim strJjd As String = GetJjdStr()
            Me.sBiz.sLog.AddLog("打印交接单", Me.sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, "")
            ' The text is sent to the printer on the port set in ShowConfig.
            sPrint.PrintStr(strJjd)
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Sub

    '消息数/发送信息:打开消息窗体,选中联系人时预选该联系人
    Private Sub tsbTlkCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbTlkCount.Click, 发送信息MToolStripMenuItem.Click
        Dim f As New wclUser.frmVVTalk
        Try
            ' When a contact under VV_FRIEND is selected, the talk window starts with that
            ' contact's info. From the send-message menu item with no contact selected, nothing
            ' opens, but the toolbar button still opens an empty window.
            If clsTTree.GetTreeViewSelectedNodeParentName(tvVVInfo) = "VV_FRIEND" Then
                f.init(sBiz.sUserMod.sVVUser.GetVVUserInfoByVVId(New libUser.dsVVUserInfo, clsTTree.GetTreeViewSelectedNodeName(tvVVInfo)))
            ElseIf sender Is 发送信息MToolStripMenuItem Then
                Exit Sub
            End If
            f.sBiz = Me.sBiz
            f.Owner = Me
            f.StartPosition = FormStartPosition.CenterParent
            f.ShowDialog()
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Sub

    '离开销售日期后回到条码框
    Private Sub dtpSale_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpSale.Leave
        txtSpbm.Focus()
        txtSpbm.SelectAll()
    End Sub

    '当前商品行,记在表格的 CurrencyManager 里:Mono 的 DataGrid(无新增行)在空表加入第一行后不再跟随
    'CurrentRowIndex 和鼠标,修改、删除、上下移动都按这里的行
    Private Property iCurLine() As Integer
        Get
            ' Reads the position of the grid's CurrencyManager for the bound sale-lines table. The
            ' setter below moves the same position, so the grid's current row follows.
            Return dgMain.BindingContext(dgMain.DataSource, dgMain.DataMember).Position
        End Get
        Set(ByVal value As Integer)
            dgMain.BindingContext(dgMain.DataSource, dgMain.DataMember).Position = value
        End Set
    End Property

    '鼠标点中的商品行成为当前行
    Private Sub dgMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgMain.MouseUp
        ' Maps the click point to a grid row. Clicks on headers or empty space give no valid row
        ' index, so the current line is left unchanged.
        Dim iRow As Integer = dgMain.HitTest(e.X, e.Y).Row
        If iRow >= 0 AndAlso iRow < DsSpxs1.POS销售商品.Count Then
            dgMain.UnSelect(iCurLine)
            iCurLine = iRow
            dgMain.Select(iRow)
        End If
        txtSpbm.Focus()   ' the till's keys (Del, Up/Down, F4) act from the barcode box
    End Sub

    '恢复上次选择的帮助方式(<< 文字, || 按钮, >> 排行)
    Private Sub selectHelpKind()
        ' Restores the saved tab only if the stored text is a number inside 0 to TabCount - 1.
        ' Otherwise the tab the form starts with is kept.
        Dim s As String = sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("tcHelp.SelectedIndex", clsTCsb.EffectRange.LocalComputer)
        If IsNumeric(s) AndAlso CInt(s) >= 0 AndAlso CInt(s) < tcHelp.TabCount Then tcHelp.SelectedIndex = CInt(s)
    End Sub

    Private Sub tcHelp_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcHelp.SelectedIndexChanged
        ' Saves the chosen tab per computer so selectHelpKind can restore it next time. It also
        ' returns focus to the barcode box so scanning carries on.
        sBiz.sSpxxMod.sCsb.InsertGlobalParaMemo("tcHelp.SelectedIndex", tcHelp.SelectedIndex.ToString, clsTCsb.EffectRange.LocalComputer)
        txtSpbm.Focus()
    End Sub

End Class
